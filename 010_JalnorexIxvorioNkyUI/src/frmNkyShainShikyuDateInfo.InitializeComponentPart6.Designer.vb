Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'JalnorexLabel14
        '
        Me.JalnorexLabel14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel14.JustifyFull = True
        Me.JalnorexLabel14.Location = New System.Drawing.Point(104, 32)
        Me.JalnorexLabel14.Name = "JalnorexLabel14"
        Me.JalnorexLabel14.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel14.TabIndex = 1822
        Me.JalnorexLabel14.Text = "月"
        '
        'txtShoyobiMonth1
        '
        Me.txtShoyobiMonth1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyobiMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtShoyobiMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiMonth1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth1.Location = New System.Drawing.Point(80, 32)
        Me.txtShoyobiMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyobiMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyobiMonth1.Name = "txtShoyobiMonth1"
        Me.txtShoyobiMonth1.ReadOnly = True
        Me.txtShoyobiMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiMonth1.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiMonth1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth1.TabIndex = 1
        Me.txtShoyobiMonth1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiMonth1.Value = Nothing
        '
        'JalnorexLabel15
        '
        Appearance95.TextHAlignAsString = "Center"
        Appearance95.TextVAlignAsString = "Middle"
        Me.JalnorexLabel15.Appearance = Appearance95
        Me.JalnorexLabel15.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel15.Location = New System.Drawing.Point(20, 32)
        Me.JalnorexLabel15.Name = "JalnorexLabel15"
        Me.JalnorexLabel15.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel15.TabIndex = 1821
        Me.JalnorexLabel15.Text = "1回"
        '
        'btnCalendar13
        '
        Me.btnCalendar13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.btnCalendar13.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar13.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar13.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar13.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar13.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar13.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar13.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar13.Location = New System.Drawing.Point(164, 32)
        Me.btnCalendar13.Name = "btnCalendar13"
        Me.btnCalendar13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar13.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar13.TabIndex = 1739
        Me.btnCalendar13.TabStop = False
        Me.btnCalendar13.Value = Nothing
        '
        'btnCalendar14
        '
        Me.btnCalendar14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.btnCalendar14.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar14.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar14.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar14.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar14.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar14.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar14.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar14.Location = New System.Drawing.Point(164, 64)
        Me.btnCalendar14.Name = "btnCalendar14"
        Me.btnCalendar14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar14.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar14.TabIndex = 1738
        Me.btnCalendar14.TabStop = False
        Me.btnCalendar14.Value = Nothing
        '
        'btnCalendar15
        '
        Me.btnCalendar15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.btnCalendar15.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar15.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar15.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar15.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar15.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar15.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar15.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar15.Location = New System.Drawing.Point(164, 96)
        Me.btnCalendar15.Name = "btnCalendar15"
        Me.btnCalendar15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar15.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar15.TabIndex = 1737
        Me.btnCalendar15.TabStop = False
        Me.btnCalendar15.Value = Nothing
        '
        'btnCalendar16
        '
        Me.btnCalendar16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.btnCalendar16.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar16.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar16.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar16.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar16.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar16.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar16.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar16.Location = New System.Drawing.Point(164, 128)
        Me.btnCalendar16.Name = "btnCalendar16"
        Me.btnCalendar16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar16.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar16.TabIndex = 1736
        Me.btnCalendar16.TabStop = False
        Me.btnCalendar16.Value = Nothing
        '
        'btnCalendar17
        '
        Me.btnCalendar17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.btnCalendar17.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar17.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar17.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar17.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar17.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar17.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar17.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar17.Location = New System.Drawing.Point(164, 160)
        Me.btnCalendar17.Name = "btnCalendar17"
        Me.btnCalendar17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar17.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar17.TabIndex = 1735
        Me.btnCalendar17.TabStop = False
        Me.btnCalendar17.Value = Nothing
        '
        'lblShainName
        '
        Appearance96.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance96
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 64)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(272, 24)
        Me.lblShainName.TabIndex = 1732
        '
        'lblBukaName
        '
        Appearance97.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance97
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 96)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(272, 24)
        Me.lblBukaName.TabIndex = 1731
        '
        'gpbKyuyoGenzei
        '
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzeiZanRetsu)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzeiGakuRetsu)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine37)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan12)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan11)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan10)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan9)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan8)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan7)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiZan6)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine35)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku11)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku9)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku12)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku7)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku10)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku8)
        Me.gpbKyuyoGenzei.Controls.Add(Me.txtKyuyoGenzeiGaku6)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine10)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine11)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine12)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine13)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine14)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine15)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine16)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine17)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine18)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine19)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine20)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine21)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine22)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine23)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine24)
        Me.gpbKyuyoGenzei.Controls.Add(Me.JalnorexLine25)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei12)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei11)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei10)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei9)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei8)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei7)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei6)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei5)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei4)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei3)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei2)
        Me.gpbKyuyoGenzei.Controls.Add(Me.lblKyuyoGenzei1)
        Me.gpbKyuyoGenzei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance98.ForeColor = System.Drawing.Color.Blue
        Me.gpbKyuyoGenzei.HeaderAppearance = Appearance98
        Me.gpbKyuyoGenzei.Location = New System.Drawing.Point(488, 96)
        Me.gpbKyuyoGenzei.Name = "gpbKyuyoGenzei"
        Me.gpbKyuyoGenzei.Size = New System.Drawing.Size(244, 456)
        Me.gpbKyuyoGenzei.TabIndex = 4
        Me.gpbKyuyoGenzei.Text = "給与月次減税額・減税残"
        '
        'txtKyuyoGenzeiZan12
        '
        Me.txtKyuyoGenzeiZan12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan12.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan12.Enabled = False
        Me.txtKyuyoGenzeiZan12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan12.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan12.Location = New System.Drawing.Point(158, 412)
        Me.txtKyuyoGenzeiZan12.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan12.Name = "txtKyuyoGenzeiZan12"
        Me.txtKyuyoGenzeiZan12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan12.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan12.TabIndex = 14
        Me.txtKyuyoGenzeiZan12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan12.Value = Nothing
        '
        'txtKyuyoGenzeiZan11
        '
        Me.txtKyuyoGenzeiZan11.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan11.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan11.Enabled = False
        Me.txtKyuyoGenzeiZan11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan11.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan11.Location = New System.Drawing.Point(158, 382)
        Me.txtKyuyoGenzeiZan11.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan11.Name = "txtKyuyoGenzeiZan11"
        Me.txtKyuyoGenzeiZan11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan11.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan11.TabIndex = 12
        Me.txtKyuyoGenzeiZan11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan11.Value = Nothing
        '
        'txtKyuyoGenzeiZan10
        '
        Me.txtKyuyoGenzeiZan10.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan10.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan10.Enabled = False
        Me.txtKyuyoGenzeiZan10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan10.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan10.Location = New System.Drawing.Point(158, 348)
        Me.txtKyuyoGenzeiZan10.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan10.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan10.Name = "txtKyuyoGenzeiZan10"
        Me.txtKyuyoGenzeiZan10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan10.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan10.TabIndex = 10
        Me.txtKyuyoGenzeiZan10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan10.Value = Nothing
        '
        'txtKyuyoGenzeiZan9
        '
        Me.txtKyuyoGenzeiZan9.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan9.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan9.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan9.Enabled = False
        Me.txtKyuyoGenzeiZan9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan9.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan9.Location = New System.Drawing.Point(158, 316)
        Me.txtKyuyoGenzeiZan9.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan9.Name = "txtKyuyoGenzeiZan9"
        Me.txtKyuyoGenzeiZan9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan9.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan9.TabIndex = 8
        Me.txtKyuyoGenzeiZan9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan9.Value = Nothing
        '
        'txtKyuyoGenzeiZan8
        '
        Me.txtKyuyoGenzeiZan8.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan8.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan8.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan8.Enabled = False
        Me.txtKyuyoGenzeiZan8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan8.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan8.Location = New System.Drawing.Point(158, 284)
        Me.txtKyuyoGenzeiZan8.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan8.Name = "txtKyuyoGenzeiZan8"
        Me.txtKyuyoGenzeiZan8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan8.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan8.TabIndex = 6
        Me.txtKyuyoGenzeiZan8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan8.Value = Nothing
        '
        'txtKyuyoGenzeiZan7
        '
        Me.txtKyuyoGenzeiZan7.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan7.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan7.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan7.Enabled = False
        Me.txtKyuyoGenzeiZan7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan7.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan7.Location = New System.Drawing.Point(158, 252)
        Me.txtKyuyoGenzeiZan7.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan7.Name = "txtKyuyoGenzeiZan7"
        Me.txtKyuyoGenzeiZan7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan7.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan7.TabIndex = 4
        Me.txtKyuyoGenzeiZan7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan7.Value = Nothing
        '
        'txtKyuyoGenzeiZan6
        '
        Me.txtKyuyoGenzeiZan6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan6.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiZan6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiZan6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan6.Enabled = False
        Me.txtKyuyoGenzeiZan6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiZan6.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiZan6.Location = New System.Drawing.Point(158, 220)
        Me.txtKyuyoGenzeiZan6.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiZan6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiZan6.Name = "txtKyuyoGenzeiZan6"
        Me.txtKyuyoGenzeiZan6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiZan6.Size = New System.Drawing.Size(68, 24)
        Me.txtKyuyoGenzeiZan6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiZan6.TabIndex = 2
        Me.txtKyuyoGenzeiZan6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoGenzeiZan6.Value = Nothing
        '
        'JalnorexLine35
        '
        Me.JalnorexLine35.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine35.LineType = Framework.UI.JalnorexLine.LineTypes.VertLine
        Me.JalnorexLine35.Location = New System.Drawing.Point(151, 26)
        Me.JalnorexLine35.Name = "JalnorexLine35"
        Me.JalnorexLine35.Size = New System.Drawing.Size(1, 414)
        Me.JalnorexLine35.TabIndex = 1806
        Me.JalnorexLine35.TabStop = False
        '
        'txtKyuyoGenzeiGaku11
        '
        Me.txtKyuyoGenzeiGaku11.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiGaku11.ClearAction = GrapeCity.Win.Input.ClearAction.ResetValue
        Me.txtKyuyoGenzeiGaku11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Auto
        Me.txtKyuyoGenzeiGaku11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiGaku11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiGaku11.Enabled = False
        Me.txtKyuyoGenzeiGaku11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoGenzeiGaku11.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKyuyoGenzeiGaku11.Location = New System.Drawing.Point(79, 382)
        Me.txtKyuyoGenzeiGaku11.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKyuyoGenzeiGaku11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoGenzeiGaku11.Name = "txtKyuyoGenzeiGaku11"
        Me.txtKyuyoGenzeiGaku11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoGenzeiGaku11.Size = New System.Drawing.Size(67, 24)
        Me.txtKyuyoGenzeiGaku11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoGenzeiGaku11.TabIndex = 11
        Me.txtKyuyoGenzeiGaku11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    End Sub

End Class

Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region " Windows フォーム デザイナで生成されたコード "

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lblMonth6
        '
        Me.lblMonth6.TabIndex = 1687
        Me.lblMonth6.Text = "月"
        '
        'lblDay6
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblDay6.Appearance = Appearance37
        Me.lblDay6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay6.JustifyFull = True
        Me.lblDay6.Location = New System.Drawing.Point(144, 240)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(16, 20)
        Me.lblDay6.TabIndex = 1686
        Me.lblDay6.Text = "日"
        '
        'txtKyuyoShikyubiDay6
        '
        Me.txtKyuyoShikyubiDay6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay6.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiDay6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiDay6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay6.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay6.Location = New System.Drawing.Point(112, 240)
        Me.txtKyuyoShikyubiDay6.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay6.Name = "txtKyuyoShikyubiDay6"
        Me.txtKyuyoShikyubiDay6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiDay6.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay6.TabIndex = 18
        Me.txtKyuyoShikyubiDay6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiDay6.Value = Nothing
        '
        'txtKyuyoShikyubiMonth6
        '
        Me.txtKyuyoShikyubiMonth6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth6.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiMonth6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiMonth6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth6.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth6.Location = New System.Drawing.Point(64, 240)
        Me.txtKyuyoShikyubiMonth6.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth6.Name = "txtKyuyoShikyubiMonth6"
        Me.txtKyuyoShikyubiMonth6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiMonth6.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth6.TabIndex = 17
        Me.txtKyuyoShikyubiMonth6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiMonth6.Value = Nothing
        '
        'lblKyuyoShikyubi5
        '
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi5.Appearance = Appearance38
        Me.lblKyuyoShikyubi5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi5.Location = New System.Drawing.Point(16, 208)
        Me.lblKyuyoShikyubi5.Name = "lblKyuyoShikyubi5"
        Me.lblKyuyoShikyubi5.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi5.TabIndex = 1683
        Me.lblKyuyoShikyubi5.Text = "5月"
        '
        'linKyuyoShikyubi10
        '
        Me.linKyuyoShikyubi10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi10.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
        Me.linKyuyoShikyubi10.Location = New System.Drawing.Point(16, 232)
        Me.linKyuyoShikyubi10.Name = "linKyuyoShikyubi10"
        Me.linKyuyoShikyubi10.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi10.TabIndex = 1682
        Me.linKyuyoShikyubi10.TabStop = False
        '
        'lblMonth5
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblMonth5.Appearance = Appearance39
        Me.lblMonth5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth5.JustifyFull = True
        Me.lblMonth5.Location = New System.Drawing.Point(96, 208)
        Me.lblMonth5.Name = "lblMonth5"
        Me.lblMonth5.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth5.TabIndex = 1681
        Me.lblMonth5.Text = "月"
        '
        'lblDay5
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblDay5.Appearance = Appearance40
        Me.lblDay5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay5.JustifyFull = True
        Me.lblDay5.Location = New System.Drawing.Point(144, 208)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(16, 20)
        Me.lblDay5.TabIndex = 1680
        Me.lblDay5.Text = "日"
        '
        'txtKyuyoShikyubiDay5
        '
        Me.txtKyuyoShikyubiDay5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay5.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiDay5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiDay5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay5.Location = New System.Drawing.Point(112, 208)
        Me.txtKyuyoShikyubiDay5.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay5.Name = "txtKyuyoShikyubiDay5"
        Me.txtKyuyoShikyubiDay5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiDay5.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay5.TabIndex = 15
        Me.txtKyuyoShikyubiDay5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiDay5.Value = Nothing
        '
        'txtKyuyoShikyubiMonth5
        '
        Me.txtKyuyoShikyubiMonth5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth5.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiMonth5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiMonth5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth5.Location = New System.Drawing.Point(64, 208)
        Me.txtKyuyoShikyubiMonth5.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth5.Name = "txtKyuyoShikyubiMonth5"
        Me.txtKyuyoShikyubiMonth5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiMonth5.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth5.TabIndex = 14
        Me.txtKyuyoShikyubiMonth5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiMonth5.Value = Nothing
        '
        'lblKyuyoShikyubi4
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi4.Appearance = Appearance41
        Me.lblKyuyoShikyubi4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi4.Location = New System.Drawing.Point(16, 176)
        Me.lblKyuyoShikyubi4.Name = "lblKyuyoShikyubi4"
        Me.lblKyuyoShikyubi4.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi4.TabIndex = 1677
        Me.lblKyuyoShikyubi4.Text = "4月"
        '
        'linKyuyoShikyubi9
        '
        Me.linKyuyoShikyubi9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
        Me.linKyuyoShikyubi9.Location = New System.Drawing.Point(16, 200)
        Me.linKyuyoShikyubi9.Name = "linKyuyoShikyubi9"
        Me.linKyuyoShikyubi9.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi9.TabIndex = 1676
        Me.linKyuyoShikyubi9.TabStop = False
        '
        'lblMonth4
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblMonth4.Appearance = Appearance42
        Me.lblMonth4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth4.JustifyFull = True
        Me.lblMonth4.Location = New System.Drawing.Point(96, 176)
        Me.lblMonth4.Name = "lblMonth4"
        Me.lblMonth4.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth4.TabIndex = 1675
        Me.lblMonth4.Text = "月"
        '
        'lblDay4
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblDay4.Appearance = Appearance43
        Me.lblDay4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay4.JustifyFull = True
        Me.lblDay4.Location = New System.Drawing.Point(144, 176)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(16, 20)
        Me.lblDay4.TabIndex = 1674
        Me.lblDay4.Text = "日"
        '
        'txtKyuyoShikyubiDay4
        '
        Me.txtKyuyoShikyubiDay4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay4.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiDay4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiDay4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay4.Location = New System.Drawing.Point(112, 176)
        Me.txtKyuyoShikyubiDay4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay4.Name = "txtKyuyoShikyubiDay4"
        Me.txtKyuyoShikyubiDay4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiDay4.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay4.TabIndex = 12
        Me.txtKyuyoShikyubiDay4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiDay4.Value = Nothing
        '
        'txtKyuyoShikyubiMonth4
        '
        Me.txtKyuyoShikyubiMonth4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth4.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiMonth4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiMonth4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth4.Location = New System.Drawing.Point(64, 176)
        Me.txtKyuyoShikyubiMonth4.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth4.Name = "txtKyuyoShikyubiMonth4"
        Me.txtKyuyoShikyubiMonth4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiMonth4.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth4.TabIndex = 11
        Me.txtKyuyoShikyubiMonth4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiMonth4.Value = Nothing
        '
        'lblKyuyoShikyubi3
        '
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi3.Appearance = Appearance44
        Me.lblKyuyoShikyubi3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi3.Location = New System.Drawing.Point(16, 144)
        Me.lblKyuyoShikyubi3.Name = "lblKyuyoShikyubi3"
        Me.lblKyuyoShikyubi3.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi3.TabIndex = 1671
        Me.lblKyuyoShikyubi3.Text = "3月"
        '
        'linKyuyoShikyubi8
        '
        Me.linKyuyoShikyubi8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
        Me.linKyuyoShikyubi8.Location = New System.Drawing.Point(16, 168)
        Me.linKyuyoShikyubi8.Name = "linKyuyoShikyubi8"
        Me.linKyuyoShikyubi8.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi8.TabIndex = 1670
        Me.linKyuyoShikyubi8.TabStop = False
        '
        'lblMonth3
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblMonth3.Appearance = Appearance45
        Me.lblMonth3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth3.JustifyFull = True
        Me.lblMonth3.Location = New System.Drawing.Point(96, 144)
        Me.lblMonth3.Name = "lblMonth3"
        Me.lblMonth3.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth3.TabIndex = 1669
        Me.lblMonth3.Text = "月"
        '
        'lblDay3
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblDay3.Appearance = Appearance46
        Me.lblDay3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay3.JustifyFull = True
        Me.lblDay3.Location = New System.Drawing.Point(144, 144)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(16, 20)
        Me.lblDay3.TabIndex = 1668
        Me.lblDay3.Text = "日"
        '
        'txtKyuyoShikyubiDay3
        '
        Me.txtKyuyoShikyubiDay3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay3.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiDay3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiDay3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay3.Location = New System.Drawing.Point(112, 144)
        Me.txtKyuyoShikyubiDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay3.Name = "txtKyuyoShikyubiDay3"
        Me.txtKyuyoShikyubiDay3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiDay3.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay3.TabIndex = 9
        Me.txtKyuyoShikyubiDay3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiDay3.Value = Nothing
        '
        'txtKyuyoShikyubiMonth3
        '
        Me.txtKyuyoShikyubiMonth3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth3.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiMonth3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiMonth3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth3.Location = New System.Drawing.Point(64, 144)
        Me.txtKyuyoShikyubiMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth3.Name = "txtKyuyoShikyubiMonth3"
        Me.txtKyuyoShikyubiMonth3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiMonth3.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth3.TabIndex = 8
        Me.txtKyuyoShikyubiMonth3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiMonth3.Value = Nothing
        '
        'lblKyuyoShikyubi2
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi2.Appearance = Appearance47
        Me.lblKyuyoShikyubi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi2.Location = New System.Drawing.Point(16, 112)
        Me.lblKyuyoShikyubi2.Name = "lblKyuyoShikyubi2"
        Me.lblKyuyoShikyubi2.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi2.TabIndex = 1665
        Me.lblKyuyoShikyubi2.Text = "2月"
        '
        'linKyuyoShikyubi7
        '
        Me.linKyuyoShikyubi7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
        Me.linKyuyoShikyubi7.Location = New System.Drawing.Point(16, 136)
        Me.linKyuyoShikyubi7.Name = "linKyuyoShikyubi7"
        Me.linKyuyoShikyubi7.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi7.TabIndex = 1664
        Me.linKyuyoShikyubi7.TabStop = False
        '
        'lblMonth2
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblMonth2.Appearance = Appearance48
        Me.lblMonth2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth2.JustifyFull = True
        Me.lblMonth2.Location = New System.Drawing.Point(96, 112)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth2.TabIndex = 1663
        Me.lblMonth2.Text = "月"
        '
        'lblDay2
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblDay2.Appearance = Appearance49
        Me.lblDay2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay2.JustifyFull = True
        Me.lblDay2.Location = New System.Drawing.Point(144, 112)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(16, 20)
        Me.lblDay2.TabIndex = 1662
        Me.lblDay2.Text = "日"
        '
        'txtKyuyoShikyubiDay2
        '
        Me.txtKyuyoShikyubiDay2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay2.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiDay2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiDay2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay2.Location = New System.Drawing.Point(112, 112)
        Me.txtKyuyoShikyubiDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay2.Name = "txtKyuyoShikyubiDay2"
        Me.txtKyuyoShikyubiDay2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiDay2.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay2.TabIndex = 6
        Me.txtKyuyoShikyubiDay2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiDay2.Value = Nothing
        '
        'txtKyuyoShikyubiMonth2
        '
        Me.txtKyuyoShikyubiMonth2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.Text
        Me.txtKyuyoShikyubiMonth2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtKyuyoShikyubiMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth2.Location = New System.Drawing.Point(64, 112)
        Me.txtKyuyoShikyubiMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth2.Name = "txtKyuyoShikyubiMonth2"
        Me.txtKyuyoShikyubiMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.CalculatorAdd, GrapeCity.Win.Input.KeyActions.NextEditor, GrapeCity.Win.Input.KeyActions.PreviousEditor})
        Me.txtKyuyoShikyubiMonth2.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Bottom, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth2.TabIndex = 5
        Me.txtKyuyoShikyubiMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKyuyoShikyubiMonth2.Value = Nothing
        '
        'linKyuyoShikyubi2
        '
        Me.linKyuyoShikyubi2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.line
        Me.linKyuyoShikyubi2.Location = New System.Drawing.Point(192, 72)
        Me.linKyuyoShikyubi2.Name = "linKyuyoShikyubi2"
        Me.linKyuyoShikyubi2.Size = New System.Drawing.Size(1, 384)
        Me.linKyuyoShikyubi2.TabIndex = 1659
        Me.linKyuyoShikyubi2.TabStop = False
        '
        'linKyuyoShikyubi1
        '
        Me.linKyuyoShikyubi1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
        Me.linKyuyoShikyubi1.Location = New System.Drawing.Point(16, 72)
        Me.linKyuyoShikyubi1.Name = "linKyuyoShikyubi1"
        Me.linKyuyoShikyubi1.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi1.TabIndex = 1658
        Me.linKyuyoShikyubi1.TabStop = False
        '
        'lblKyuyoShikyubi1
        '
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi1.Appearance = Appearance50
        Me.lblKyuyoShikyubi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi1.Location = New System.Drawing.Point(16, 80)
        Me.lblKyuyoShikyubi1.Name = "lblKyuyoShikyubi1"
        Me.lblKyuyoShikyubi1.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi1.TabIndex = 1657
        Me.lblKyuyoShikyubi1.Text = "1月"
        '
        'linKyuyoShikyubi6
        '
        Me.linKyuyoShikyubi6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.dash
    End Sub

#End Region

End Class

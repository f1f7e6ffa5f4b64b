Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region " Windows フォーム デザイナーで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtShoyoShikyubiDay3
        '
        Me.txtShoyoShikyubiDay3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiDay3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiDay3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiDay3.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiDay3.Location = New System.Drawing.Point(296, 236)
        Me.txtShoyoShikyubiDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoyoShikyubiDay3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay3.Name = "txtShoyoShikyubiDay3"
        Me.txtShoyoShikyubiDay3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiDay3.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiDay3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay3.TabIndex = 47
        Me.txtShoyoShikyubiDay3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiDay3.Value = Nothing
        '
        'txtShoyoShikyubiMonth3
        '
        Me.txtShoyoShikyubiMonth3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth3.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtShoyoShikyubiMonth3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiMonth3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiMonth3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiMonth3.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiMonth3.Location = New System.Drawing.Point(248, 236)
        Me.txtShoyoShikyubiMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoShikyubiMonth3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth3.Name = "txtShoyoShikyubiMonth3"
        Me.txtShoyoShikyubiMonth3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiMonth3.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiMonth3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth3.TabIndex = 46
        Me.txtShoyoShikyubiMonth3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiMonth3.Value = Nothing
        '
        'lblShoyoShikyubi3
        '
        appearance170.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi3.Appearance = appearance170
        Me.lblShoyoShikyubi3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyubi3.Location = New System.Drawing.Point(208, 252)
        Me.lblShoyoShikyubi3.Name = "lblShoyoShikyubi3"
        Me.lblShoyoShikyubi3.Size = New System.Drawing.Size(32, 24)
        Me.lblShoyoShikyubi3.TabIndex = 1776
        Me.lblShoyoShikyubi3.Text = "3回"
        '
        'ShoyoShikyubi8
        '
        Me.ShoyoShikyubi8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShoyoShikyubi8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.ShoyoShikyubi8.Location = New System.Drawing.Point(200, 308)
        Me.ShoyoShikyubi8.Name = "ShoyoShikyubi8"
        Me.ShoyoShikyubi8.Size = New System.Drawing.Size(176, 1)
        Me.ShoyoShikyubi8.TabIndex = 1777
        Me.ShoyoShikyubi8.TabStop = False
        '
        'lblShoyoName3
        '
        appearance169.TextVAlignAsString = "Middle"
        Me.lblShoyoName3.Appearance = appearance169
        Me.lblShoyoName3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoName3.Location = New System.Drawing.Point(248, 256)
        Me.lblShoyoName3.Name = "lblShoyoName3"
        Me.lblShoyoName3.Size = New System.Drawing.Size(72, 24)
        Me.lblShoyoName3.TabIndex = 1782
        Me.lblShoyoName3.Text = "支給名称"
        '
        'cboShoyoName2
        '
        Me.cboShoyoName2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.cboShoyoName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoName2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboShoyoName2.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", "", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現物給与", "", "現物給与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "夏季賞与", "", "夏季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "冬季賞与", "", "冬季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "決算賞与", Nothing, "決算賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoName2.Location = New System.Drawing.Point(248, 200)
        Me.cboShoyoName2.MaxLength = 10
        Me.cboShoyoName2.MenuCenterEnabled = True
        Me.cboShoyoName2.MenuLeftEnabled = True
        Me.cboShoyoName2.MenuRightEnabled = True
        Me.cboShoyoName2.Name = "cboShoyoName2"
        Me.cboShoyoName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboShoyoName2.Size = New System.Drawing.Size(88, 24)
        Me.cboShoyoName2.TabIndex = 45
        Me.cboShoyoName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShoyoName2.Value = ""
        '
        'lblMonth14
        '
        appearance175.TextVAlignAsString = "Middle"
        Me.lblMonth14.Appearance = appearance175
        Me.lblMonth14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth14.JustifyFull = True
        Me.lblMonth14.Location = New System.Drawing.Point(280, 156)
        Me.lblMonth14.Name = "lblMonth14"
        Me.lblMonth14.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth14.TabIndex = 1773
        Me.lblMonth14.Text = "月"
        '
        'lblDay14
        '
        appearance176.TextVAlignAsString = "Middle"
        Me.lblDay14.Appearance = appearance176
        Me.lblDay14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay14.JustifyFull = True
        Me.lblDay14.Location = New System.Drawing.Point(328, 156)
        Me.lblDay14.Name = "lblDay14"
        Me.lblDay14.Size = New System.Drawing.Size(16, 20)
        Me.lblDay14.TabIndex = 1772
        Me.lblDay14.Text = "日"
        '
        'txtShoyoShikyubiDay2
        '
        Me.txtShoyoShikyubiDay2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay2.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtShoyoShikyubiDay2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiDay2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiDay2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiDay2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiDay2.Location = New System.Drawing.Point(296, 156)
        Me.txtShoyoShikyubiDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoyoShikyubiDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay2.Name = "txtShoyoShikyubiDay2"
        Me.txtShoyoShikyubiDay2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiDay2.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiDay2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay2.TabIndex = 43
        Me.txtShoyoShikyubiDay2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiDay2.Value = Nothing
        '
        'txtShoyoShikyubiMonth2
        '
        Me.txtShoyoShikyubiMonth2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtShoyoShikyubiMonth2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiMonth2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiMonth2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiMonth2.Location = New System.Drawing.Point(248, 156)
        Me.txtShoyoShikyubiMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoShikyubiMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth2.Name = "txtShoyoShikyubiMonth2"
        Me.txtShoyoShikyubiMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiMonth2.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiMonth2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth2.TabIndex = 42
        Me.txtShoyoShikyubiMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiMonth2.Value = Nothing
        '
        'lblShoyoShikyubi2
        '
        appearance171.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi2.Appearance = appearance171
        Me.lblShoyoShikyubi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyubi2.Location = New System.Drawing.Point(208, 172)
        Me.lblShoyoShikyubi2.Name = "lblShoyoShikyubi2"
        Me.lblShoyoShikyubi2.Size = New System.Drawing.Size(32, 24)
        Me.lblShoyoShikyubi2.TabIndex = 1768
        Me.lblShoyoShikyubi2.Text = "2回"
        '
        'ShoyoShikyubi7
        '
        Me.ShoyoShikyubi7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShoyoShikyubi7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.ShoyoShikyubi7.Location = New System.Drawing.Point(200, 228)
        Me.ShoyoShikyubi7.Name = "ShoyoShikyubi7"
        Me.ShoyoShikyubi7.Size = New System.Drawing.Size(176, 1)
        Me.ShoyoShikyubi7.TabIndex = 1769
        Me.ShoyoShikyubi7.TabStop = False
        '
        'lblShoyoName2
        '
        appearance172.TextVAlignAsString = "Middle"
        Me.lblShoyoName2.Appearance = appearance172
        Me.lblShoyoName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoName2.Location = New System.Drawing.Point(248, 176)
        Me.lblShoyoName2.Name = "lblShoyoName2"
        Me.lblShoyoName2.Size = New System.Drawing.Size(72, 24)
        Me.lblShoyoName2.TabIndex = 1774
        Me.lblShoyoName2.Text = "支給名称"
        '
        'cboShoyoName1
        '
        Me.cboShoyoName1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.cboShoyoName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoName1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboShoyoName1.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", "", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現物給与", "", "現物給与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "夏季賞与", "", "夏季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "冬季賞与", "", "冬季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "決算賞与", Nothing, "決算賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoName1.Location = New System.Drawing.Point(248, 124)
        Me.cboShoyoName1.MaxLength = 10
        Me.cboShoyoName1.MenuCenterEnabled = True
        Me.cboShoyoName1.MenuLeftEnabled = True
        Me.cboShoyoName1.MenuRightEnabled = True
        Me.cboShoyoName1.Name = "cboShoyoName1"
        Me.cboShoyoName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboShoyoName1.Size = New System.Drawing.Size(88, 24)
        Me.cboShoyoName1.TabIndex = 41
        Me.cboShoyoName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShoyoName1.Value = ""
        '
        'lblMonth13
        '
        appearance173.TextVAlignAsString = "Middle"
        Me.lblMonth13.Appearance = appearance173
        Me.lblMonth13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth13.JustifyFull = True
        Me.lblMonth13.Location = New System.Drawing.Point(280, 80)
        Me.lblMonth13.Name = "lblMonth13"
        Me.lblMonth13.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth13.TabIndex = 1765
        Me.lblMonth13.Text = "月"
        '
        'lblDay13
        '
        appearance174.TextVAlignAsString = "Middle"
        Me.lblDay13.Appearance = appearance174
        Me.lblDay13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay13.JustifyFull = True
        Me.lblDay13.Location = New System.Drawing.Point(328, 80)
        Me.lblDay13.Name = "lblDay13"
        Me.lblDay13.Size = New System.Drawing.Size(16, 20)
        Me.lblDay13.TabIndex = 1764
        Me.lblDay13.Text = "日"
        '
        'txtShoyoShikyubiDay1
        '
        Me.txtShoyoShikyubiDay1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay1.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtShoyoShikyubiDay1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiDay1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiDay1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiDay1.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiDay1.Location = New System.Drawing.Point(296, 80)
        Me.txtShoyoShikyubiDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoyoShikyubiDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay1.Name = "txtShoyoShikyubiDay1"
        Me.txtShoyoShikyubiDay1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiDay1.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiDay1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay1.TabIndex = 39
        Me.txtShoyoShikyubiDay1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiDay1.Value = Nothing
        '
        'txtShoyoShikyubiMonth1
        '
        Me.txtShoyoShikyubiMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtShoyoShikyubiMonth1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoShikyubiMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiMonth1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiMonth1.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiMonth1.Location = New System.Drawing.Point(248, 80)
        Me.txtShoyoShikyubiMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoShikyubiMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth1.Name = "txtShoyoShikyubiMonth1"
        Me.txtShoyoShikyubiMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoShikyubiMonth1.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiMonth1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth1.TabIndex = 38
        Me.txtShoyoShikyubiMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoShikyubiMonth1.Value = Nothing
        '
        'lblShoyoShikyubi1
        '
        appearance163.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi1.Appearance = appearance163
        Me.lblShoyoShikyubi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyubi1.Location = New System.Drawing.Point(208, 96)
        Me.lblShoyoShikyubi1.Name = "lblShoyoShikyubi1"
        Me.lblShoyoShikyubi1.Size = New System.Drawing.Size(32, 24)
        Me.lblShoyoShikyubi1.TabIndex = 1743
        Me.lblShoyoShikyubi1.Text = "1回"
        '
        'ShoyoShikyubi4
        '
        Me.ShoyoShikyubi4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.ShoyoShikyubi4.Location = New System.Drawing.Point(200, 72)
        Me.ShoyoShikyubi4.Name = "ShoyoShikyubi4"
        Me.ShoyoShikyubi4.Size = New System.Drawing.Size(1, 388)
        Me.ShoyoShikyubi4.TabIndex = 1748
        Me.ShoyoShikyubi4.TabStop = False
        '
        'ShoyoShikyubi6
        '
        Me.ShoyoShikyubi6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.ShoyoShikyubi6.Location = New System.Drawing.Point(200, 152)
        Me.ShoyoShikyubi6.Name = "ShoyoShikyubi6"
        Me.ShoyoShikyubi6.Size = New System.Drawing.Size(176, 1)
        Me.ShoyoShikyubi6.TabIndex = 1751
        Me.ShoyoShikyubi6.TabStop = False
        '
        'ShoyoShikyubi2
        '
        Me.ShoyoShikyubi2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.ShoyoShikyubi2.Location = New System.Drawing.Point(376, 72)
        Me.ShoyoShikyubi2.Name = "ShoyoShikyubi2"
        Me.ShoyoShikyubi2.Size = New System.Drawing.Size(1, 388)
        Me.ShoyoShikyubi2.TabIndex = 1761
        Me.ShoyoShikyubi2.TabStop = False
        '
        'linShoyoShikyubi1
        '
        Me.linShoyoShikyubi1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linShoyoShikyubi1.Location = New System.Drawing.Point(200, 72)
        Me.linShoyoShikyubi1.Name = "linShoyoShikyubi1"
        Me.linShoyoShikyubi1.Size = New System.Drawing.Size(176, 1)
        Me.linShoyoShikyubi1.TabIndex = 1750
        Me.linShoyoShikyubi1.TabStop = False
        '
        'linKyuyoShikyubi5
        '
        Me.linKyuyoShikyubi5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.linKyuyoShikyubi5.Location = New System.Drawing.Point(48, 72)
        Me.linKyuyoShikyubi5.Name = "linKyuyoShikyubi5"
        Me.linKyuyoShikyubi5.Size = New System.Drawing.Size(1, 384)
        Me.linKyuyoShikyubi5.TabIndex = 1727
        Me.linKyuyoShikyubi5.TabStop = False
        '
        'linKyuyoShikyubi4
        '
        Me.linKyuyoShikyubi4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.vertical
        Me.linKyuyoShikyubi4.Location = New System.Drawing.Point(16, 72)
        Me.linKyuyoShikyubi4.Name = "linKyuyoShikyubi4"
        Me.linKyuyoShikyubi4.Size = New System.Drawing.Size(1, 384)
        Me.linKyuyoShikyubi4.TabIndex = 1726
        Me.linKyuyoShikyubi4.TabStop = False
        '
        'lblKyuyoShikyubi12
        '
        appearance164.TextHAlignAsString = "Right"
        appearance164.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi12.Appearance = appearance164
        Me.lblKyuyoShikyubi12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi12.Location = New System.Drawing.Point(16, 432)
        Me.lblKyuyoShikyubi12.Name = "lblKyuyoShikyubi12"
        Me.lblKyuyoShikyubi12.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi12.TabIndex = 1725
        Me.lblKyuyoShikyubi12.Text = "12月"
        '
        'linKyuyoShikyubi3
        '
        Me.linKyuyoShikyubi3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linKyuyoShikyubi3.Location = New System.Drawing.Point(16, 456)
        Me.linKyuyoShikyubi3.Name = "linKyuyoShikyubi3"
        Me.linKyuyoShikyubi3.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi3.TabIndex = 1724
        Me.linKyuyoShikyubi3.TabStop = False
        '
        'lblMonth12
        '
        appearance165.TextVAlignAsString = "Middle"
        Me.lblMonth12.Appearance = appearance165
        Me.lblMonth12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth12.JustifyFull = True
        Me.lblMonth12.Location = New System.Drawing.Point(96, 432)
        Me.lblMonth12.Name = "lblMonth12"
        Me.lblMonth12.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth12.TabIndex = 1723
        Me.lblMonth12.Text = "月"
        '
        'lblDay12
        '
        appearance166.TextVAlignAsString = "Middle"
        Me.lblDay12.Appearance = appearance166
        Me.lblDay12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay12.JustifyFull = True
        Me.lblDay12.Location = New System.Drawing.Point(144, 432)
        Me.lblDay12.Name = "lblDay12"
        Me.lblDay12.Size = New System.Drawing.Size(16, 20)
        Me.lblDay12.TabIndex = 1722
        Me.lblDay12.Text = "日"
        '
        'txtKyuyoShikyubiDay12
        '
        Me.txtKyuyoShikyubiDay12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay12.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtKyuyoShikyubiDay12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtKyuyoShikyubiDay12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay12.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKyuyoShikyubiDay12.Location = New System.Drawing.Point(112, 432)
        Me.txtKyuyoShikyubiDay12.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay12.Name = "txtKyuyoShikyubiDay12"
        Me.txtKyuyoShikyubiDay12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKyuyoShikyubiDay12.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay12.TabIndex = 36
        Me.txtKyuyoShikyubiDay12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay12.Value = Nothing
        '
        'txtKyuyoShikyubiMonth12
        '
        Me.txtKyuyoShikyubiMonth12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth12.ClearAction = GrapeCity.Win.Input.ClearAction.NullOrValue
        Me.txtKyuyoShikyubiMonth12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtKyuyoShikyubiMonth12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth12.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKyuyoShikyubiMonth12.Location = New System.Drawing.Point(64, 432)
        Me.txtKyuyoShikyubiMonth12.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth12.Name = "txtKyuyoShikyubiMonth12"
        Me.txtKyuyoShikyubiMonth12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKyuyoShikyubiMonth12.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth12.TabIndex = 35
        Me.txtKyuyoShikyubiMonth12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth12.Value = Nothing
        '
        'lblKyuyoShikyubi11
        '
        appearance167.TextHAlignAsString = "Right"
        appearance167.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi11.Appearance = appearance167
        Me.lblKyuyoShikyubi11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi11.Location = New System.Drawing.Point(16, 400)
        Me.lblKyuyoShikyubi11.Name = "lblKyuyoShikyubi11"
        Me.lblKyuyoShikyubi11.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi11.TabIndex = 1719
        Me.lblKyuyoShikyubi11.Text = "11月"
        '
        'linKyuyoShikyubi16
        '
        Me.linKyuyoShikyubi16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi16.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linKyuyoShikyubi16.Location = New System.Drawing.Point(16, 424)
        Me.linKyuyoShikyubi16.Name = "linKyuyoShikyubi16"
        Me.linKyuyoShikyubi16.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi16.TabIndex = 1718
        Me.linKyuyoShikyubi16.TabStop = False
        '
        'lblMonth11
        '
        appearance168.TextVAlignAsString = "Middle"
        Me.lblMonth11.Appearance = appearance168
        Me.lblMonth11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth11.JustifyFull = True
        Me.lblMonth11.Location = New System.Drawing.Point(96, 400)
    End Sub

#End Region

End Class

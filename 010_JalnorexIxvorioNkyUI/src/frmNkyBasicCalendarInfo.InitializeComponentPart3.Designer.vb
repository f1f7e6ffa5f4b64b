Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim appearance733 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance734 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance735 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance736 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance737 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance738 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance739 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance740 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance741 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance742 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance743 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'btnCalendar10
        '
        Me.btnCalendar10.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar10.TabIndex = 31
        Me.btnCalendar10.TabStop = False
        Me.btnCalendar10.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar9
        '
        Me.btnCalendar9.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar9.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar9.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar9.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar9.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar9.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar9.Location = New System.Drawing.Point(164, 336)
        Me.btnCalendar9.Name = "btnCalendar9"
        Me.btnCalendar9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar9.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar9.TabIndex = 28
        Me.btnCalendar9.TabStop = False
        Me.btnCalendar9.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar8
        '
        Me.btnCalendar8.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar8.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar8.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar8.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar8.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar8.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar8.Location = New System.Drawing.Point(164, 304)
        Me.btnCalendar8.Name = "btnCalendar8"
        Me.btnCalendar8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar8.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar8.TabIndex = 25
        Me.btnCalendar8.TabStop = False
        Me.btnCalendar8.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar7
        '
        Me.btnCalendar7.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar7.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar7.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar7.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar7.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar7.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar7.Location = New System.Drawing.Point(164, 272)
        Me.btnCalendar7.Name = "btnCalendar7"
        Me.btnCalendar7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar7.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar7.TabIndex = 22
        Me.btnCalendar7.TabStop = False
        Me.btnCalendar7.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar6
        '
        Me.btnCalendar6.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar6.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar6.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar6.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar6.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar6.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar6.Location = New System.Drawing.Point(164, 240)
        Me.btnCalendar6.Name = "btnCalendar6"
        Me.btnCalendar6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar6.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar6.TabIndex = 19
        Me.btnCalendar6.TabStop = False
        Me.btnCalendar6.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar5
        '
        Me.btnCalendar5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar5.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar5.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar5.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar5.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar5.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar5.Location = New System.Drawing.Point(164, 208)
        Me.btnCalendar5.Name = "btnCalendar5"
        Me.btnCalendar5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar5.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar5.TabIndex = 16
        Me.btnCalendar5.TabStop = False
        Me.btnCalendar5.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar4
        '
        Me.btnCalendar4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar4.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar4.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar4.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar4.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar4.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar4.Location = New System.Drawing.Point(164, 176)
        Me.btnCalendar4.Name = "btnCalendar4"
        Me.btnCalendar4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar4.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar4.TabIndex = 13
        Me.btnCalendar4.TabStop = False
        Me.btnCalendar4.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar3
        '
        Me.btnCalendar3.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar3.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar3.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar3.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar3.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar3.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar3.Location = New System.Drawing.Point(164, 144)
        Me.btnCalendar3.Name = "btnCalendar3"
        Me.btnCalendar3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar3.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar3.TabIndex = 10
        Me.btnCalendar3.TabStop = False
        Me.btnCalendar3.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar2
        '
        Me.btnCalendar2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar2.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar2.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar2.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar2.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar2.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar2.Location = New System.Drawing.Point(164, 112)
        Me.btnCalendar2.Name = "btnCalendar2"
        Me.btnCalendar2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar2.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar2.TabIndex = 7
        Me.btnCalendar2.TabStop = False
        Me.btnCalendar2.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'btnCalendar1
        '
        Me.btnCalendar1.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.btnCalendar1.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar1.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar1.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar1.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar1.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar1.Location = New System.Drawing.Point(164, 80)
        Me.btnCalendar1.Name = "btnCalendar1"
        Me.btnCalendar1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnCalendar1.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar1.TabIndex = 4
        Me.btnCalendar1.TabStop = False
        Me.btnCalendar1.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'lblColon5
        '
        appearance733.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = appearance733
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(88, 24)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1801
        Me.lblColon5.Text = "："
        '
        'ShoyoShikyubi5
        '
        Me.ShoyoShikyubi5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Virtical
        Me.ShoyoShikyubi5.Location = New System.Drawing.Point(240, 72)
        Me.ShoyoShikyubi5.Name = "ShoyoShikyubi5"
        Me.ShoyoShikyubi5.Size = New System.Drawing.Size(1, 388)
        Me.ShoyoShikyubi5.TabIndex = 1800
        Me.ShoyoShikyubi5.TabStop = False
        '
        'cboShoyoName5
        '
        Me.cboShoyoName5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShoyoName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoName5.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboShoyoName5.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", "", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現物給与", "", "現物給与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "夏季賞与", "", "夏季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "冬季賞与", "", "冬季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "決算賞与", Nothing, "決算賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoName5.Location = New System.Drawing.Point(248, 432)
        Me.cboShoyoName5.MaxLength = 10
        Me.cboShoyoName5.MenuCenterEnabled = True
        Me.cboShoyoName5.MenuLeftEnabled = True
        Me.cboShoyoName5.MenuRightEnabled = True
        Me.cboShoyoName5.Name = "cboShoyoName5"
        Me.cboShoyoName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShoyoName5.Size = New System.Drawing.Size(88, 24)
        Me.cboShoyoName5.TabIndex = 57
        Me.cboShoyoName5.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShoyoName5.Value = ""
        '
        'lblMonth17
        '
        appearance734.TextVAlignAsString = "Middle"
        Me.lblMonth17.Appearance = appearance734
        Me.lblMonth17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth17.JustifyFull = True
        Me.lblMonth17.Location = New System.Drawing.Point(280, 388)
        Me.lblMonth17.Name = "lblMonth17"
        Me.lblMonth17.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth17.TabIndex = 1797
        Me.lblMonth17.Text = "月"
        '
        'lblDay17
        '
        appearance735.TextVAlignAsString = "Middle"
        Me.lblDay17.Appearance = appearance735
        Me.lblDay17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay17.JustifyFull = True
        Me.lblDay17.Location = New System.Drawing.Point(328, 388)
        Me.lblDay17.Name = "lblDay17"
        Me.lblDay17.Size = New System.Drawing.Size(16, 20)
        Me.lblDay17.TabIndex = 1796
        Me.lblDay17.Text = "日"
        '
        'txtShoyoShikyubiDay5
        '
        Me.txtShoyoShikyubiDay5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay5.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShoyoShikyubiDay5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShoyoShikyubiDay5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiDay5.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiDay5.Format = DirectCast(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiDay5.Location = New System.Drawing.Point(296, 388)
        Me.txtShoyoShikyubiDay5.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoyoShikyubiDay5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay5.Name = "txtShoyoShikyubiDay5"
        Me.txtShoyoShikyubiDay5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoShikyubiDay5.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiDay5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay5.TabIndex = 55
        Me.txtShoyoShikyubiDay5.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShoyoShikyubiDay5.Value = Nothing
        '
        'txtShoyoShikyubiMonth5
        '
        Me.txtShoyoShikyubiMonth5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth5.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShoyoShikyubiMonth5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShoyoShikyubiMonth5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiMonth5.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiMonth5.Format = DirectCast(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiMonth5.Location = New System.Drawing.Point(248, 388)
        Me.txtShoyoShikyubiMonth5.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoShikyubiMonth5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth5.Name = "txtShoyoShikyubiMonth5"
        Me.txtShoyoShikyubiMonth5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoShikyubiMonth5.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiMonth5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth5.TabIndex = 54
        Me.txtShoyoShikyubiMonth5.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShoyoShikyubiMonth5.Value = Nothing
        '
        'lblShoyoShikyubi5
        '
        appearance736.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi5.Appearance = appearance736
        Me.lblShoyoShikyubi5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyubi5.Location = New System.Drawing.Point(208, 404)
        Me.lblShoyoShikyubi5.Name = "lblShoyoShikyubi5"
        Me.lblShoyoShikyubi5.Size = New System.Drawing.Size(32, 24)
        Me.lblShoyoShikyubi5.TabIndex = 1792
        Me.lblShoyoShikyubi5.Text = "5回"
        '
        'ShoyoShikyubi3
        '
        Me.ShoyoShikyubi3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShoyoShikyubi3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.ShoyoShikyubi3.Location = New System.Drawing.Point(200, 460)
        Me.ShoyoShikyubi3.Name = "ShoyoShikyubi3"
        Me.ShoyoShikyubi3.Size = New System.Drawing.Size(176, 1)
        Me.ShoyoShikyubi3.TabIndex = 1793
        Me.ShoyoShikyubi3.TabStop = False
        '
        'lblShoyoName5
        '
        appearance737.TextVAlignAsString = "Middle"
        Me.lblShoyoName5.Appearance = appearance737
        Me.lblShoyoName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoName5.Location = New System.Drawing.Point(248, 408)
        Me.lblShoyoName5.Name = "lblShoyoName5"
        Me.lblShoyoName5.Size = New System.Drawing.Size(72, 24)
        Me.lblShoyoName5.TabIndex = 1798
        Me.lblShoyoName5.Text = "支給名称"
        '
        'cboShoyoName4
        '
        Me.cboShoyoName4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShoyoName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoName4.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboShoyoName4.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", "", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現物給与", "", "現物給与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "夏季賞与", "", "夏季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "冬季賞与", "", "冬季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "決算賞与", Nothing, "決算賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoName4.Location = New System.Drawing.Point(248, 356)
        Me.cboShoyoName4.MaxLength = 10
        Me.cboShoyoName4.MenuCenterEnabled = True
        Me.cboShoyoName4.MenuLeftEnabled = True
        Me.cboShoyoName4.MenuRightEnabled = True
        Me.cboShoyoName4.Name = "cboShoyoName4"
        Me.cboShoyoName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShoyoName4.Size = New System.Drawing.Size(88, 24)
        Me.cboShoyoName4.TabIndex = 53
        Me.cboShoyoName4.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShoyoName4.Value = ""
        '
        'lblMonth16
        '
        appearance738.TextVAlignAsString = "Middle"
        Me.lblMonth16.Appearance = appearance738
        Me.lblMonth16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth16.JustifyFull = True
        Me.lblMonth16.Location = New System.Drawing.Point(280, 312)
        Me.lblMonth16.Name = "lblMonth16"
        Me.lblMonth16.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth16.TabIndex = 1789
        Me.lblMonth16.Text = "月"
        '
        'lblDay16
        '
        appearance739.TextVAlignAsString = "Middle"
        Me.lblDay16.Appearance = appearance739
        Me.lblDay16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay16.JustifyFull = True
        Me.lblDay16.Location = New System.Drawing.Point(328, 312)
        Me.lblDay16.Name = "lblDay16"
        Me.lblDay16.Size = New System.Drawing.Size(16, 20)
        Me.lblDay16.TabIndex = 1788
        Me.lblDay16.Text = "日"
        '
        'txtShoyoShikyubiDay4
        '
        Me.txtShoyoShikyubiDay4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay4.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShoyoShikyubiDay4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShoyoShikyubiDay4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiDay4.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiDay4.Format = DirectCast(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiDay4.Location = New System.Drawing.Point(296, 312)
        Me.txtShoyoShikyubiDay4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoyoShikyubiDay4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay4.Name = "txtShoyoShikyubiDay4"
        Me.txtShoyoShikyubiDay4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoShikyubiDay4.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiDay4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiDay4.TabIndex = 51
        Me.txtShoyoShikyubiDay4.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShoyoShikyubiDay4.Value = Nothing
        '
        'txtShoyoShikyubiMonth4
        '
        Me.txtShoyoShikyubiMonth4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth4.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShoyoShikyubiMonth4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShoyoShikyubiMonth4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShoyoShikyubiMonth4.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoShikyubiMonth4.Format = DirectCast(New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShoyoShikyubiMonth4.Location = New System.Drawing.Point(248, 312)
        Me.txtShoyoShikyubiMonth4.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoShikyubiMonth4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiMonth4.Name = "txtShoyoShikyubiMonth4"
        Me.txtShoyoShikyubiMonth4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoShikyubiMonth4.Size = New System.Drawing.Size(32, 20)
        Me.txtShoyoShikyubiMonth4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoShikyubiMonth4.TabIndex = 50
        Me.txtShoyoShikyubiMonth4.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShoyoShikyubiMonth4.Value = Nothing
        '
        'lblShoyoShikyubi4
        '
        appearance740.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi4.Appearance = appearance740
        Me.lblShoyoShikyubi4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyubi4.Location = New System.Drawing.Point(208, 328)
        Me.lblShoyoShikyubi4.Name = "lblShoyoShikyubi4"
        Me.lblShoyoShikyubi4.Size = New System.Drawing.Size(32, 24)
        Me.lblShoyoShikyubi4.TabIndex = 1784
        Me.lblShoyoShikyubi4.Text = "4回"
        '
        'ShoyoShikyubi9
        '
        Me.ShoyoShikyubi9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ShoyoShikyubi9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.ShoyoShikyubi9.Location = New System.Drawing.Point(200, 384)
        Me.ShoyoShikyubi9.Name = "ShoyoShikyubi9"
        Me.ShoyoShikyubi9.Size = New System.Drawing.Size(176, 1)
        Me.ShoyoShikyubi9.TabIndex = 1785
        Me.ShoyoShikyubi9.TabStop = False
        '
        'lblShoyoName4
        '
        appearance741.TextVAlignAsString = "Middle"
        Me.lblShoyoName4.Appearance = appearance741
        Me.lblShoyoName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoName4.Location = New System.Drawing.Point(248, 332)
        Me.lblShoyoName4.Name = "lblShoyoName4"
        Me.lblShoyoName4.Size = New System.Drawing.Size(72, 24)
        Me.lblShoyoName4.TabIndex = 1790
        Me.lblShoyoName4.Text = "支給名称"
        '
        'cboShoyoName3
        '
        Me.cboShoyoName3.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShoyoName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoName3.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboShoyoName3.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", "", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現物給与", "", "現物給与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "夏季賞与", "", "夏季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "冬季賞与", "", "冬季賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "決算賞与", Nothing, "決算賞与", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoName3.Location = New System.Drawing.Point(248, 280)
        Me.cboShoyoName3.MaxLength = 10
        Me.cboShoyoName3.MenuCenterEnabled = True
        Me.cboShoyoName3.MenuLeftEnabled = True
        Me.cboShoyoName3.MenuRightEnabled = True
        Me.cboShoyoName3.Name = "cboShoyoName3"
        Me.cboShoyoName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShoyoName3.Size = New System.Drawing.Size(88, 24)
        Me.cboShoyoName3.TabIndex = 49
        Me.cboShoyoName3.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShoyoName3.Value = ""
        '
        'lblMonth15
        '
        appearance742.TextVAlignAsString = "Middle"
        Me.lblMonth15.Appearance = appearance742
        Me.lblMonth15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth15.JustifyFull = True
        Me.lblMonth15.Location = New System.Drawing.Point(280, 236)
        Me.lblMonth15.Name = "lblMonth15"
        Me.lblMonth15.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth15.TabIndex = 1781
        Me.lblMonth15.Text = "月"
        '
        'lblDay15
        '
        appearance743.TextVAlignAsString = "Middle"
        Me.lblDay15.Appearance = appearance743
        Me.lblDay15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay15.JustifyFull = True
        Me.lblDay15.Location = New System.Drawing.Point(328, 236)
        Me.lblDay15.Name = "lblDay15"
        Me.lblDay15.Size = New System.Drawing.Size(16, 20)
        Me.lblDay15.TabIndex = 1780
        Me.lblDay15.Text = "日"
        '
        'txtShoyoShikyubiDay3
        '
        Me.txtShoyoShikyubiDay3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoShikyubiDay3.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)

    End Sub

End Class

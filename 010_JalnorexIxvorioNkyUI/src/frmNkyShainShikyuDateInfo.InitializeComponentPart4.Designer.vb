Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。 
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtShikyubiDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay2.Name = "txtShikyubiDay2"
        Me.txtShikyubiDay2.ReadOnly = True
        Me.txtShikyubiDay2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay2.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay2.Spin = New GrapeCity.Win.Input.Spin(CType(0, GrapeCity.Win.Input.ButtonPosition), 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay2.TabIndex = 5
        Me.txtShikyubiDay2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay2.Value = Nothing
        appearance9.TextVAlignAsString = "Middle"
        Me.lblMonth2.Appearance = appearance9
        Me.lblMonth2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth2.JustifyFull = True
        Me.lblMonth2.Location = New System.Drawing.Point(104, 64)
        Me.lblMonth2.Name = "lblMonth2"
        Me.lblMonth2.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth2.TabIndex = 1737
        Me.lblMonth2.Text = "月"
        Me.txtShikyubiMonth2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.PromptedValue
        Me.txtShikyubiMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth2.Location = New System.Drawing.Point(80, 64)
        Me.txtShikyubiMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth2.Name = "txtShikyubiMonth2"
        Me.txtShikyubiMonth2.ReadOnly = True
        Me.txtShikyubiMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth2.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth2.Spin = New GrapeCity.Win.Input.Spin(CType(0, GrapeCity.Win.Input.ButtonPosition), 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth2.TabIndex = 4
        Me.txtShikyubiMonth2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth2.Value = Nothing
        appearance8.TextHAlignAsString = "Right"
        appearance8.TextVAlignAsString = "Middle"
        Me.lblShikyubi2.Appearance = appearance8
        Me.lblShikyubi2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi2.Location = New System.Drawing.Point(24, 64)
        Me.lblShikyubi2.Name = "lblShikyubi2"
        Me.lblShikyubi2.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi2.TabIndex = 1735
        Me.lblShikyubi2.Text = "XX月分"
        appearance7.TextVAlignAsString = "Middle"
        Me.lblDay1.Appearance = appearance7
        Me.lblDay1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay1.JustifyFull = True
        Me.lblDay1.Location = New System.Drawing.Point(144, 32)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(16, 24)
        Me.lblDay1.TabIndex = 1734
        Me.lblDay1.Text = "日"
        Me.txtShikyubiDay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay1.ClearAction = GrapeCity.Win.Input.ClearAction.PromptedValue
        Me.txtShikyubiDay1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay1.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay1.Location = New System.Drawing.Point(120, 32)
        Me.txtShikyubiDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay1.Name = "txtShikyubiDay1"
        Me.txtShikyubiDay1.ReadOnly = True
        Me.txtShikyubiDay1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay1.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay1.Spin = New GrapeCity.Win.Input.Spin(CType(0, GrapeCity.Win.Input.ButtonPosition), 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay1.TabIndex = 2
        Me.txtShikyubiDay1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay1.Value = Nothing
        appearance6.TextVAlignAsString = "Middle"
        Me.lblMonth1.Appearance = appearance6
        Me.lblMonth1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth1.JustifyFull = True
        Me.lblMonth1.Location = New System.Drawing.Point(104, 32)
        Me.lblMonth1.Name = "lblMonth1"
        Me.lblMonth1.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth1.TabIndex = 1732
        Me.lblMonth1.Text = "月"
        Me.txtShikyubiMonth1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.PromptedValue
        Me.txtShikyubiMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth1.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth1.Location = New System.Drawing.Point(80, 32)
        Me.txtShikyubiMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth1.Name = "txtShikyubiMonth1"
        Me.txtShikyubiMonth1.ReadOnly = True
        Me.txtShikyubiMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth1.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth1.Spin = New GrapeCity.Win.Input.Spin(CType(0, GrapeCity.Win.Input.ButtonPosition), 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth1.TabIndex = 1
        Me.txtShikyubiMonth1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth1.Value = Nothing
        appearance10.TextHAlignAsString = "Right"
        appearance10.TextVAlignAsString = "Middle"
        Me.lblShikyubi1.Appearance = appearance10
        Me.lblShikyubi1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi1.Location = New System.Drawing.Point(24, 32)
        Me.lblShikyubi1.Name = "lblShikyubi1"
        Me.lblShikyubi1.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi1.TabIndex = 1730
        Me.lblShikyubi1.Text = "1月分"
        Me.btnCalendar1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar1.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar1.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar1.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar1.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar1.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar1.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar1.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar1.Location = New System.Drawing.Point(164, 32)
        Me.btnCalendar1.Name = "btnCalendar1"
        Me.btnCalendar1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar1.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar1.TabIndex = 3
        Me.btnCalendar1.TabStop = False
        Me.btnCalendar1.Value = Nothing
        Me.btnCalendar2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar2.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar2.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar2.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar2.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar2.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar2.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar2.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar2.Location = New System.Drawing.Point(164, 64)
        Me.btnCalendar2.Name = "btnCalendar2"
        Me.btnCalendar2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar2.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar2.TabIndex = 6
        Me.btnCalendar2.TabStop = False
        Me.btnCalendar2.Value = Nothing
        Me.btnCalendar3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar3.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar3.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar3.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar3.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar3.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar3.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar3.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar3.Location = New System.Drawing.Point(164, 96)
        Me.btnCalendar3.Name = "btnCalendar3"
        Me.btnCalendar3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar3.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar3.TabIndex = 9
        Me.btnCalendar3.TabStop = False
        Me.btnCalendar3.Value = Nothing
        Me.btnCalendar4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar4.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar4.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar4.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar4.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar4.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar4.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar4.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar4.Location = New System.Drawing.Point(164, 128)
        Me.btnCalendar4.Name = "btnCalendar4"
        Me.btnCalendar4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar4.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar4.TabIndex = 12
        Me.btnCalendar4.TabStop = False
        Me.btnCalendar4.Value = Nothing
        Me.btnCalendar5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar5.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar5.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar5.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar5.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar5.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar5.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar5.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar5.Location = New System.Drawing.Point(164, 160)
        Me.btnCalendar5.Name = "btnCalendar5"
        Me.btnCalendar5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar5.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar5.TabIndex = 15
        Me.btnCalendar5.TabStop = False
        Me.btnCalendar5.Value = Nothing
        Me.btnCalendar6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar6.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar6.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar6.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar6.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar6.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar6.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar6.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar6.Location = New System.Drawing.Point(164, 192)
        Me.btnCalendar6.Name = "btnCalendar6"
        Me.btnCalendar6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar6.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar6.TabIndex = 18
        Me.btnCalendar6.TabStop = False
        Me.btnCalendar6.Value = Nothing
        Me.btnCalendar7.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar7.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar7.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar7.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar7.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar7.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar7.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar7.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar7.Location = New System.Drawing.Point(164, 224)
        Me.btnCalendar7.Name = "btnCalendar7"
        Me.btnCalendar7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar7.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar7.TabIndex = 21
        Me.btnCalendar7.TabStop = False
        Me.btnCalendar7.Value = Nothing
        Me.btnCalendar8.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar8.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar8.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar8.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar8.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar8.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar8.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar8.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar8.Location = New System.Drawing.Point(164, 256)
        Me.btnCalendar8.Name = "btnCalendar8"
        Me.btnCalendar8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar8.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar8.TabIndex = 24
        Me.btnCalendar8.TabStop = False
        Me.btnCalendar8.Value = Nothing
        Me.btnCalendar9.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar9.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar9.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar9.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar9.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar9.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar9.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar9.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar9.Location = New System.Drawing.Point(164, 288)
        Me.btnCalendar9.Name = "btnCalendar9"
        Me.btnCalendar9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar9.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar9.TabIndex = 27
        Me.btnCalendar9.TabStop = False
        Me.btnCalendar9.Value = Nothing
        Me.btnCalendar10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar10.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar10.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar10.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar10.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar10.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar10.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar10.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar10.Location = New System.Drawing.Point(164, 320)
        Me.btnCalendar10.Name = "btnCalendar10"
        Me.btnCalendar10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar10.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar10.TabIndex = 30
        Me.btnCalendar10.TabStop = False
        Me.btnCalendar10.Value = Nothing
        Me.btnCalendar11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar11.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar11.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar11.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar11.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar11.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar11.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar11.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar11.Location = New System.Drawing.Point(164, 352)
        Me.btnCalendar11.Name = "btnCalendar11"
        Me.btnCalendar11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar11.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar11.TabIndex = 33
        Me.btnCalendar11.TabStop = False
        Me.btnCalendar11.Value = Nothing
        Me.btnCalendar12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office2010
        Me.btnCalendar12.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar12.DropDownCalendar.FocusDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar12.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar12.DropDownCalendar.SelectedDate = New GrapeCity.Win.Input.DateTimeEx(New Date(2024, 3, 26, 0, 0, 0, 0))
        Me.btnCalendar12.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar12.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar12.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar12.Location = New System.Drawing.Point(164, 384)
        Me.btnCalendar12.Name = "btnCalendar12"
        Me.btnCalendar12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar12.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar12.TabIndex = 36
        Me.btnCalendar12.TabStop = False
        Me.btnCalendar12.Value = Nothing
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine1)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine2)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine3)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine4)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine5)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine6)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine7)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine8)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLine9)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel1)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiDay5)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel2)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiMonth5)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel3)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel4)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiDay4)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel5)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiMonth4)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel6)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel7)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiDay3)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel8)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiMonth3)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel9)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel10)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiDay2)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel11)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiMonth2)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel12)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel13)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiDay1)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel14)
        Me.gpbShoyo.Controls.Add(Me.txtShoyobiMonth1)
        Me.gpbShoyo.Controls.Add(Me.JalnorexLabel15)
        Me.gpbShoyo.Controls.Add(Me.btnCalendar13)
        Me.gpbShoyo.Controls.Add(Me.btnCalendar14)
        Me.gpbShoyo.Controls.Add(Me.btnCalendar15)
        Me.gpbShoyo.Controls.Add(Me.btnCalendar16)
        Me.gpbShoyo.Controls.Add(Me.btnCalendar17)
        Me.gpbShoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbShoyo.HeaderAppearance = appearance2
        Me.gpbShoyo.Location = New System.Drawing.Point(256, 128)
        Me.gpbShoyo.Name = "gpbShoyo"
        Me.gpbShoyo.Size = New System.Drawing.Size(208, 200)
        Me.gpbShoyo.TabIndex = 3
        Me.gpbShoyo.Text = "賞与支給日情報"
        Me.JalnorexLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine1.Location = New System.Drawing.Point(192, 24)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(1, 160)
        Me.JalnorexLine1.TabIndex = 1844
        Me.JalnorexLine1.TabStop = False
        Me.JalnorexLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine2.Location = New System.Drawing.Point(72, 24)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(1, 160)
        Me.JalnorexLine2.TabIndex = 1843
        Me.JalnorexLine2.TabStop = False
        Me.JalnorexLine3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine3.Location = New System.Drawing.Point(16, 24)
        Me.JalnorexLine3.Name = "JalnorexLine3"
    End Sub

End Class

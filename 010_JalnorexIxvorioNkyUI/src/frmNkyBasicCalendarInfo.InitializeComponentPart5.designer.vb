Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Point1 As System.Drawing.Point
        Dim Size1 As System.Drawing.Size
        Dim Value1 As Integer()
        Dim Value2 As Decimal
        Dim Value3 As String()
        Dim Value4 As GrapeCity.Win.Input.KeyActions()
        '
        'lblMonth11
        '
        Me.lblMonth11.Name = "lblMonth11"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth11.Size = Size1
        Me.lblMonth11.TabIndex = 1717
        Me.lblMonth11.Text = "月"
        '
        'lblDay11
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDay11.Appearance = Appearance1
        Me.lblDay11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay11.JustifyFull = True
        Point1 = New System.Drawing.Point(144, 400)
        Me.lblDay11.Location = Point1
        Me.lblDay11.Name = "lblDay11"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblDay11.Size = Size1
        Me.lblDay11.TabIndex = 1716
        Me.lblDay11.Text = "日"
        '
        'txtKyuyoShikyubiDay11
        '
        Me.txtKyuyoShikyubiDay11.CalculateValue = Value2
        Me.txtKyuyoShikyubiDay11.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiDay11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiDay11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay11.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(112, 400)
        Me.txtKyuyoShikyubiDay11.Location = Point1
        Me.txtKyuyoShikyubiDay11.MaxValue = CType(31, Long)
        Me.txtKyuyoShikyubiDay11.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiDay11.Name = "txtKyuyoShikyubiDay11"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiDay11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay11.Size = Size1
        Me.txtKyuyoShikyubiDay11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay11.TabIndex = 33
        Me.txtKyuyoShikyubiDay11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay11.Value = Nothing
        '
        'txtKyuyoShikyubiMonth11
        '
        Me.txtKyuyoShikyubiMonth11.CalculateValue = Value2
        Me.txtKyuyoShikyubiMonth11.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiMonth11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiMonth11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth11.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(64, 400)
        Me.txtKyuyoShikyubiMonth11.Location = Point1
        Me.txtKyuyoShikyubiMonth11.MaxValue = CType(12, Long)
        Me.txtKyuyoShikyubiMonth11.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiMonth11.Name = "txtKyuyoShikyubiMonth11"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiMonth11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth11.Size = Size1
        Me.txtKyuyoShikyubiMonth11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth11.TabIndex = 32
        Me.txtKyuyoShikyubiMonth11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth11.Value = Nothing
        '
        'lblKyuyoShikyubi10
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi10.Appearance = Appearance3
        Me.lblKyuyoShikyubi10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Point1 = New System.Drawing.Point(16, 368)
        Me.lblKyuyoShikyubi10.Location = Point1
        Me.lblKyuyoShikyubi10.Name = "lblKyuyoShikyubi10"
        Size1 = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi10.Size = Size1
        Me.lblKyuyoShikyubi10.TabIndex = 1713
        Me.lblKyuyoShikyubi10.Text = "10月"
        '
        'linKyuyoShikyubi15
        '
        Me.linKyuyoShikyubi15.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi15.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Point1 = New System.Drawing.Point(16, 392)
        Me.linKyuyoShikyubi15.Location = Point1
        Me.linKyuyoShikyubi15.Name = "linKyuyoShikyubi15"
        Size1 = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi15.Size = Size1
        Me.linKyuyoShikyubi15.TabIndex = 1712
        Me.linKyuyoShikyubi15.TabStop = False
        '
        'lblMonth10
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMonth10.Appearance = Appearance10
        Me.lblMonth10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth10.JustifyFull = True
        Point1 = New System.Drawing.Point(96, 368)
        Me.lblMonth10.Location = Point1
        Me.lblMonth10.Name = "lblMonth10"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth10.Size = Size1
        Me.lblMonth10.TabIndex = 1711
        Me.lblMonth10.Text = "月"
        '
        'lblDay10
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblDay10.Appearance = Appearance5
        Me.lblDay10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay10.JustifyFull = True
        Point1 = New System.Drawing.Point(144, 368)
        Me.lblDay10.Location = Point1
        Me.lblDay10.Name = "lblDay10"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblDay10.Size = Size1
        Me.lblDay10.TabIndex = 1710
        Me.lblDay10.Text = "日"
        '
        'txtKyuyoShikyubiDay10
        '
        Me.txtKyuyoShikyubiDay10.CalculateValue = Value2
        Me.txtKyuyoShikyubiDay10.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiDay10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiDay10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay10.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(112, 368)
        Me.txtKyuyoShikyubiDay10.Location = Point1
        Me.txtKyuyoShikyubiDay10.MaxValue = CType(31, Long)
        Me.txtKyuyoShikyubiDay10.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiDay10.Name = "txtKyuyoShikyubiDay10"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiDay10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay10.Size = Size1
        Me.txtKyuyoShikyubiDay10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay10.TabIndex = 30
        Me.txtKyuyoShikyubiDay10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay10.Value = Nothing
        '
        'txtKyuyoShikyubiMonth10
        '
        Me.txtKyuyoShikyubiMonth10.CalculateValue = Value2
        Me.txtKyuyoShikyubiMonth10.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiMonth10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiMonth10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth10.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(64, 368)
        Me.txtKyuyoShikyubiMonth10.Location = Point1
        Me.txtKyuyoShikyubiMonth10.MaxValue = CType(12, Long)
        Me.txtKyuyoShikyubiMonth10.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiMonth10.Name = "txtKyuyoShikyubiMonth10"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiMonth10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth10.Size = Size1
        Me.txtKyuyoShikyubiMonth10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth10.TabIndex = 29
        Me.txtKyuyoShikyubiMonth10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth10.Value = Nothing
        '
        'lblKyuyoShikyubi9
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi9.Appearance = Appearance6
        Me.lblKyuyoShikyubi9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Point1 = New System.Drawing.Point(16, 336)
        Me.lblKyuyoShikyubi9.Location = Point1
        Me.lblKyuyoShikyubi9.Name = "lblKyuyoShikyubi9"
        Size1 = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi9.Size = Size1
        Me.lblKyuyoShikyubi9.TabIndex = 1707
        Me.lblKyuyoShikyubi9.Text = "9月"
        '
        'linKyuyoShikyubi14
        '
        Me.linKyuyoShikyubi14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi14.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Point1 = New System.Drawing.Point(16, 360)
        Me.linKyuyoShikyubi14.Location = Point1
        Me.linKyuyoShikyubi14.Name = "linKyuyoShikyubi14"
        Size1 = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi14.Size = Size1
        Me.linKyuyoShikyubi14.TabIndex = 1706
        Me.linKyuyoShikyubi14.TabStop = False
        '
        'lblMonth9
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMonth9.Appearance = Appearance9
        Me.lblMonth9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth9.JustifyFull = True
        Point1 = New System.Drawing.Point(96, 336)
        Me.lblMonth9.Location = Point1
        Me.lblMonth9.Name = "lblMonth9"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth9.Size = Size1
        Me.lblMonth9.TabIndex = 1705
        Me.lblMonth9.Text = "月"
        '
        'lblDay9
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDay9.Appearance = Appearance4
        Me.lblDay9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay9.JustifyFull = True
        Point1 = New System.Drawing.Point(144, 336)
        Me.lblDay9.Location = Point1
        Me.lblDay9.Name = "lblDay9"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblDay9.Size = Size1
        Me.lblDay9.TabIndex = 1704
        Me.lblDay9.Text = "日"
        '
        'txtKyuyoShikyubiDay9
        '
        Me.txtKyuyoShikyubiDay9.CalculateValue = Value2
        Me.txtKyuyoShikyubiDay9.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiDay9.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiDay9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay9.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(112, 336)
        Me.txtKyuyoShikyubiDay9.Location = Point1
        Me.txtKyuyoShikyubiDay9.MaxValue = CType(31, Long)
        Me.txtKyuyoShikyubiDay9.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiDay9.Name = "txtKyuyoShikyubiDay9"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiDay9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay9.Size = Size1
        Me.txtKyuyoShikyubiDay9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay9.TabIndex = 27
        Me.txtKyuyoShikyubiDay9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay9.Value = Nothing
        '
        'txtKyuyoShikyubiMonth9
        '
        Me.txtKyuyoShikyubiMonth9.CalculateValue = Value2
        Me.txtKyuyoShikyubiMonth9.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiMonth9.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiMonth9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth9.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(64, 336)
        Me.txtKyuyoShikyubiMonth9.Location = Point1
        Me.txtKyuyoShikyubiMonth9.MaxValue = CType(12, Long)
        Me.txtKyuyoShikyubiMonth9.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiMonth9.Name = "txtKyuyoShikyubiMonth9"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiMonth9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth9.Size = Size1
        Me.txtKyuyoShikyubiMonth9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth9.TabIndex = 26
        Me.txtKyuyoShikyubiMonth9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth9.Value = Nothing
        '
        'lblKyuyoShikyubi8
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi8.Appearance = Appearance2
        Me.lblKyuyoShikyubi8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Point1 = New System.Drawing.Point(16, 304)
        Me.lblKyuyoShikyubi8.Location = Point1
        Me.lblKyuyoShikyubi8.Name = "lblKyuyoShikyubi8"
        Size1 = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi8.Size = Size1
        Me.lblKyuyoShikyubi8.TabIndex = 1701
        Me.lblKyuyoShikyubi8.Text = "8月"
        '
        'linKyuyoShikyubi13
        '
        Me.linKyuyoShikyubi13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi13.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Point1 = New System.Drawing.Point(16, 328)
        Me.linKyuyoShikyubi13.Location = Point1
        Me.linKyuyoShikyubi13.Name = "linKyuyoShikyubi13"
        Size1 = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi13.Size = Size1
        Me.linKyuyoShikyubi13.TabIndex = 1700
        Me.linKyuyoShikyubi13.TabStop = False
        '
        'lblMonth8
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMonth8.Appearance = Appearance11
        Me.lblMonth8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth8.JustifyFull = True
        Point1 = New System.Drawing.Point(96, 304)
        Me.lblMonth8.Location = Point1
        Me.lblMonth8.Name = "lblMonth8"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth8.Size = Size1
        Me.lblMonth8.TabIndex = 1699
        Me.lblMonth8.Text = "月"
        '
        'lblDay8
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblDay8.Appearance = Appearance8
        Me.lblDay8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay8.JustifyFull = True
        Point1 = New System.Drawing.Point(144, 304)
        Me.lblDay8.Location = Point1
        Me.lblDay8.Name = "lblDay8"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblDay8.Size = Size1
        Me.lblDay8.TabIndex = 1698
        Me.lblDay8.Text = "日"
        '
        'txtKyuyoShikyubiDay8
        '
        Me.txtKyuyoShikyubiDay8.CalculateValue = Value2
        Me.txtKyuyoShikyubiDay8.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiDay8.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiDay8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay8.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(112, 304)
        Me.txtKyuyoShikyubiDay8.Location = Point1
        Me.txtKyuyoShikyubiDay8.MaxValue = CType(31, Long)
        Me.txtKyuyoShikyubiDay8.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiDay8.Name = "txtKyuyoShikyubiDay8"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiDay8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay8.Size = Size1
        Me.txtKyuyoShikyubiDay8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay8.TabIndex = 24
        Me.txtKyuyoShikyubiDay8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay8.Value = Nothing
        '
        'txtKyuyoShikyubiMonth8
        '
        Me.txtKyuyoShikyubiMonth8.CalculateValue = Value2
        Me.txtKyuyoShikyubiMonth8.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiMonth8.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiMonth8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth8.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(64, 304)
        Me.txtKyuyoShikyubiMonth8.Location = Point1
        Me.txtKyuyoShikyubiMonth8.MaxValue = CType(12, Long)
        Me.txtKyuyoShikyubiMonth8.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiMonth8.Name = "txtKyuyoShikyubiMonth8"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiMonth8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth8.Size = Size1
        Me.txtKyuyoShikyubiMonth8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth8.TabIndex = 23
        Me.txtKyuyoShikyubiMonth8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth8.Value = Nothing
        '
        'lblKyuyoShikyubi7
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi7.Appearance = Appearance13
        Me.lblKyuyoShikyubi7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Point1 = New System.Drawing.Point(16, 272)
        Me.lblKyuyoShikyubi7.Location = Point1
        Me.lblKyuyoShikyubi7.Name = "lblKyuyoShikyubi7"
        Size1 = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi7.Size = Size1
        Me.lblKyuyoShikyubi7.TabIndex = 1695
        Me.lblKyuyoShikyubi7.Text = "7月"
        '
        'linKyuyoShikyubi12
        '
        Me.linKyuyoShikyubi12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi12.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Point1 = New System.Drawing.Point(16, 296)
        Me.linKyuyoShikyubi12.Location = Point1
        Me.linKyuyoShikyubi12.Name = "linKyuyoShikyubi12"
        Size1 = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi12.Size = Size1
        Me.linKyuyoShikyubi12.TabIndex = 1694
        Me.linKyuyoShikyubi12.TabStop = False
        '
        'lblMonth7
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblMonth7.Appearance = Appearance14
        Me.lblMonth7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth7.JustifyFull = True
        Point1 = New System.Drawing.Point(96, 272)
        Me.lblMonth7.Location = Point1
        Me.lblMonth7.Name = "lblMonth7"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth7.Size = Size1
        Me.lblMonth7.TabIndex = 1693
        Me.lblMonth7.Text = "月"
        '
        'lblDay7
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblDay7.Appearance = Appearance12
        Me.lblDay7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay7.JustifyFull = True
        Point1 = New System.Drawing.Point(144, 272)
        Me.lblDay7.Location = Point1
        Me.lblDay7.Name = "lblDay7"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblDay7.Size = Size1
        Me.lblDay7.TabIndex = 1692
        Me.lblDay7.Text = "日"
        '
        'txtKyuyoShikyubiDay7
        '
        Me.txtKyuyoShikyubiDay7.CalculateValue = Value2
        Me.txtKyuyoShikyubiDay7.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiDay7.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiDay7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay7.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(112, 272)
        Me.txtKyuyoShikyubiDay7.Location = Point1
        Me.txtKyuyoShikyubiDay7.MaxValue = CType(31, Long)
        Me.txtKyuyoShikyubiDay7.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiDay7.Name = "txtKyuyoShikyubiDay7"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiDay7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay7.Size = Size1
        Me.txtKyuyoShikyubiDay7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay7.TabIndex = 21
        Me.txtKyuyoShikyubiDay7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay7.Value = Nothing
        '
        'txtKyuyoShikyubiMonth7
        '
        Me.txtKyuyoShikyubiMonth7.CalculateValue = Value2
        Me.txtKyuyoShikyubiMonth7.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtKyuyoShikyubiMonth7.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKyuyoShikyubiMonth7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth7.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Point1 = New System.Drawing.Point(64, 272)
        Me.txtKyuyoShikyubiMonth7.Location = Point1
        Me.txtKyuyoShikyubiMonth7.MaxValue = CType(12, Long)
        Me.txtKyuyoShikyubiMonth7.MinValue = CType(0, Long)
        Me.txtKyuyoShikyubiMonth7.Name = "txtKyuyoShikyubiMonth7"
        Value3 = New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}
        Value4 = New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.None, GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab}
        Me.txtKyuyoShikyubiMonth7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(Value3, Value4)
        Size1 = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth7.Size = Size1
        Me.txtKyuyoShikyubiMonth7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth7.TabIndex = 20
        Me.txtKyuyoShikyubiMonth7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth7.Value = Nothing
        '
        'lblKyuyoShikyubi6
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi6.Appearance = Appearance7
        Me.lblKyuyoShikyubi6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Point1 = New System.Drawing.Point(16, 240)
        Me.lblKyuyoShikyubi6.Location = Point1
        Me.lblKyuyoShikyubi6.Name = "lblKyuyoShikyubi6"
        Size1 = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShikyubi6.Size = Size1
        Me.lblKyuyoShikyubi6.TabIndex = 1689
        Me.lblKyuyoShikyubi6.Text = "6月"
        '
        'linKyuyoShikyubi11
        '
        Me.linKyuyoShikyubi11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.linKyuyoShikyubi11.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Point1 = New System.Drawing.Point(16, 264)
        Me.linKyuyoShikyubi11.Location = Point1
        Me.linKyuyoShikyubi11.Name = "linKyuyoShikyubi11"
        Size1 = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi11.Size = Size1
        Me.linKyuyoShikyubi11.TabIndex = 1688
        Me.linKyuyoShikyubi11.TabStop = False
        '
        'lblMonth6
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMonth6.Appearance = Appearance15
        Me.lblMonth6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth6.JustifyFull = True
        Point1 = New System.Drawing.Point(96, 240)
        Me.lblMonth6.Location = Point1
        Me.lblMonth6.Name = "lblMonth6"
        Size1 = New System.Drawing.Size(16, 20)
        Me.lblMonth6.Size = Size1

    End Sub
End Class

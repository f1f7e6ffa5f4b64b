Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase


    '''<summary>
    '''デザイナー サポートに必要なメソッドです。コード エディターを使用
    '''してこのメソッドの内容を変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'txtShikyubiDay12
        '
        Me.txtShikyubiDay12.ReadOnly = True
        Me.txtShikyubiDay12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay12.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay12.TabIndex = 35
        Me.txtShikyubiDay12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay12.Value = Nothing
        '
        'lblMonth12
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblMonth12.Appearance = Appearance61
        Me.lblMonth12.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth12.JustifyFull = True
        Me.lblMonth12.Location = New System.Drawing.Point(104, 384)
        Me.lblMonth12.Name = "lblMonth12"
        Me.lblMonth12.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth12.TabIndex = 1787
        Me.lblMonth12.Text = "月"
        '
        'txtShikyubiMonth12
        '
        Me.txtShikyubiMonth12.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth12.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiMonth12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth12.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth12.Location = New System.Drawing.Point(80, 384)
        Me.txtShikyubiMonth12.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth12.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth12.Name = "txtShikyubiMonth12"
        Me.txtShikyubiMonth12.ReadOnly = True
        Me.txtShikyubiMonth12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth12.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth12.TabIndex = 34
        Me.txtShikyubiMonth12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth12.Value = Nothing
        '
        'lblShikyubi12
        '
        Appearance88.TextHAlignAsString = "Right"
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblShikyubi12.Appearance = Appearance88
        Me.lblShikyubi12.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi12.Location = New System.Drawing.Point(24, 384)
        Me.lblShikyubi12.Name = "lblShikyubi12"
        Me.lblShikyubi12.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi12.TabIndex = 1785
        Me.lblShikyubi12.Text = "XX月分"
        '
        'lblDay11
        '
        Appearance89.TextVAlignAsString = "Middle"
        Me.lblDay11.Appearance = Appearance89
        Me.lblDay11.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay11.JustifyFull = True
        Me.lblDay11.Location = New System.Drawing.Point(144, 352)
        Me.lblDay11.Name = "lblDay11"
        Me.lblDay11.Size = New System.Drawing.Size(16, 24)
        Me.lblDay11.TabIndex = 1784
        Me.lblDay11.Text = "日"
        '
        'txtShikyubiDay11
        '
        Me.txtShikyubiDay11.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay11.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay11.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiDay11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay11.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay11.Location = New System.Drawing.Point(120, 352)
        Me.txtShikyubiDay11.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay11.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay11.Name = "txtShikyubiDay11"
        Me.txtShikyubiDay11.ReadOnly = True
        Me.txtShikyubiDay11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay11.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay11.TabIndex = 32
        Me.txtShikyubiDay11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay11.Value = Nothing
        '
        'lblMonth11
        '
        Appearance90.TextVAlignAsString = "Middle"
        Me.lblMonth11.Appearance = Appearance90
        Me.lblMonth11.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth11.JustifyFull = True
        Me.lblMonth11.Location = New System.Drawing.Point(104, 352)
        Me.lblMonth11.Name = "lblMonth11"
        Me.lblMonth11.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth11.TabIndex = 1782
        Me.lblMonth11.Text = "月"
        '
        'txtShikyubiMonth11
        '
        Me.txtShikyubiMonth11.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth11.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth11.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiMonth11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth11.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth11.Location = New System.Drawing.Point(80, 352)
        Me.txtShikyubiMonth11.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth11.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth11.Name = "txtShikyubiMonth11"
        Me.txtShikyubiMonth11.ReadOnly = True
        Me.txtShikyubiMonth11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth11.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth11.TabIndex = 31
        Me.txtShikyubiMonth11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth11.Value = Nothing
        '
        'lblShikyubi11
        '
        Appearance91.TextHAlignAsString = "Right"
        Appearance91.TextVAlignAsString = "Middle"
        Me.lblShikyubi11.Appearance = Appearance91
        Me.lblShikyubi11.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi11.Location = New System.Drawing.Point(24, 352)
        Me.lblShikyubi11.Name = "lblShikyubi11"
        Me.lblShikyubi11.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi11.TabIndex = 1780
        Me.lblShikyubi11.Text = "XX月分"
        '
        'lblDay10
        '
        Appearance92.TextVAlignAsString = "Middle"
        Me.lblDay10.Appearance = Appearance92
        Me.lblDay10.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay10.JustifyFull = True
        Me.lblDay10.Location = New System.Drawing.Point(144, 320)
        Me.lblDay10.Name = "lblDay10"
        Me.lblDay10.Size = New System.Drawing.Size(16, 24)
        Me.lblDay10.TabIndex = 1779
        Me.lblDay10.Text = "日"
        '
        'txtShikyubiDay10
        '
        Me.txtShikyubiDay10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay10.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay10.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiDay10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay10.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay10.Location = New System.Drawing.Point(120, 320)
        Me.txtShikyubiDay10.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay10.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay10.Name = "txtShikyubiDay10"
        Me.txtShikyubiDay10.ReadOnly = True
        Me.txtShikyubiDay10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay10.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay10.TabIndex = 29
        Me.txtShikyubiDay10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay10.Value = Nothing
        '
        'lblMonth10
        '
        Appearance93.TextVAlignAsString = "Middle"
        Me.lblMonth10.Appearance = Appearance93
        Me.lblMonth10.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth10.JustifyFull = True
        Me.lblMonth10.Location = New System.Drawing.Point(104, 320)
        Me.lblMonth10.Name = "lblMonth10"
        Me.lblMonth10.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth10.TabIndex = 1777
        Me.lblMonth10.Text = "月"
        '
        'txtShikyubiMonth10
        '
        Me.txtShikyubiMonth10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth10.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth10.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiMonth10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth10.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth10.Location = New System.Drawing.Point(80, 320)
        Me.txtShikyubiMonth10.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth10.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth10.Name = "txtShikyubiMonth10"
        Me.txtShikyubiMonth10.ReadOnly = True
        Me.txtShikyubiMonth10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth10.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth10.TabIndex = 28
        Me.txtShikyubiMonth10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth10.Value = Nothing
        '
        'lblShikyubi10
        '
        Appearance94.TextHAlignAsString = "Right"
        Appearance94.TextVAlignAsString = "Middle"
        Me.lblShikyubi10.Appearance = Appearance94
        Me.lblShikyubi10.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi10.Location = New System.Drawing.Point(24, 320)
        Me.lblShikyubi10.Name = "lblShikyubi10"
        Me.lblShikyubi10.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi10.TabIndex = 1775
        Me.lblShikyubi10.Text = "XX月分"
        '
        'lblDay9
        '
        Appearance95.TextVAlignAsString = "Middle"
        Me.lblDay9.Appearance = Appearance95
        Me.lblDay9.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay9.JustifyFull = True
        Me.lblDay9.Location = New System.Drawing.Point(144, 288)
        Me.lblDay9.Name = "lblDay9"
        Me.lblDay9.Size = New System.Drawing.Size(16, 24)
        Me.lblDay9.TabIndex = 1774
        Me.lblDay9.Text = "日"
        '
        'txtShikyubiDay9
        '
        Me.txtShikyubiDay9.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay9.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay9.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiDay9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay9.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay9.Location = New System.Drawing.Point(120, 288)
        Me.txtShikyubiDay9.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay9.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay9.Name = "txtShikyubiDay9"
        Me.txtShikyubiDay9.ReadOnly = True
        Me.txtShikyubiDay9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay9.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay9.TabIndex = 26
        Me.txtShikyubiDay9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay9.Value = Nothing
        '
        'lblMonth9
        '
        Appearance96.TextVAlignAsString = "Middle"
        Me.lblMonth9.Appearance = Appearance96
        Me.lblMonth9.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth9.JustifyFull = True
        Me.lblMonth9.Location = New System.Drawing.Point(104, 288)
        Me.lblMonth9.Name = "lblMonth9"
        Me.lblMonth9.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth9.TabIndex = 1772
        Me.lblMonth9.Text = "月"
        '
        'txtShikyubiMonth9
        '
        Me.txtShikyubiMonth9.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth9.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth9.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiMonth9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth9.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth9.Location = New System.Drawing.Point(80, 288)
        Me.txtShikyubiMonth9.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth9.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth9.Name = "txtShikyubiMonth9"
        Me.txtShikyubiMonth9.ReadOnly = True
        Me.txtShikyubiMonth9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth9.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth9.TabIndex = 25
        Me.txtShikyubiMonth9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth9.Value = Nothing
        '
        'lblShikyubi9
        '
        Appearance97.TextHAlignAsString = "Right"
        Appearance97.TextVAlignAsString = "Middle"
        Me.lblShikyubi9.Appearance = Appearance97
        Me.lblShikyubi9.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi9.Location = New System.Drawing.Point(24, 288)
        Me.lblShikyubi9.Name = "lblShikyubi9"
        Me.lblShikyubi9.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi9.TabIndex = 1770
        Me.lblShikyubi9.Text = "XX月分"
        '
        'lblDay8
        '
        Appearance98.TextVAlignAsString = "Middle"
        Me.lblDay8.Appearance = Appearance98
        Me.lblDay8.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay8.JustifyFull = True
        Me.lblDay8.Location = New System.Drawing.Point(144, 256)
        Me.lblDay8.Name = "lblDay8"
        Me.lblDay8.Size = New System.Drawing.Size(16, 24)
        Me.lblDay8.TabIndex = 1769
        Me.lblDay8.Text = "日"
        '
        'txtShikyubiDay8
        '
        Me.txtShikyubiDay8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay8.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay8.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiDay8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay8.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay8.Location = New System.Drawing.Point(120, 256)
        Me.txtShikyubiDay8.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay8.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay8.Name = "txtShikyubiDay8"
        Me.txtShikyubiDay8.ReadOnly = True
        Me.txtShikyubiDay8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiDay8.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay8.TabIndex = 23
        Me.txtShikyubiDay8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiDay8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay8.Value = Nothing
        '
        'lblMonth8
        '
        Appearance99.TextVAlignAsString = "Middle"
        Me.lblMonth8.Appearance = Appearance99
        Me.lblMonth8.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth8.JustifyFull = True
        Me.lblMonth8.Location = New System.Drawing.Point(104, 256)
        Me.lblMonth8.Name = "lblMonth8"
        Me.lblMonth8.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth8.TabIndex = 1767
        Me.lblMonth8.Text = "月"
        '
        'txtShikyubiMonth8
        '
        Me.txtShikyubiMonth8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth8.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth8.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiMonth8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth8.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth8.Location = New System.Drawing.Point(80, 256)
        Me.txtShikyubiMonth8.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth8.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth8.Name = "txtShikyubiMonth8"
        Me.txtShikyubiMonth8.ReadOnly = True
        Me.txtShikyubiMonth8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShikyubiMonth8.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth8.TabIndex = 22
        Me.txtShikyubiMonth8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyubiMonth8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth8.Value = Nothing
        '
        'lblShikyubi8
        '
        Appearance100.TextHAlignAsString = "Right"
        Appearance100.TextVAlignAsString = "Middle"
        Me.lblShikyubi8.Appearance = Appearance100
        Me.lblShikyubi8.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi8.Location = New System.Drawing.Point(24, 256)
        Me.lblShikyubi8.Name = "lblShikyubi8"
        Me.lblShikyubi8.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi8.TabIndex = 1765
        Me.lblShikyubi8.Text = "XX月分"
        '
        'lblDay7
        '
        Appearance101.TextVAlignAsString = "Middle"
        Me.lblDay7.Appearance = Appearance101
        Me.lblDay7.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay7.JustifyFull = True
        Me.lblDay7.Location = New System.Drawing.Point(144, 224)
        Me.lblDay7.Name = "lblDay7"
        Me.lblDay7.Size = New System.Drawing.Size(16, 24)
        Me.lblDay7.TabIndex = 1764
        Me.lblDay7.Text = "日"
        '
        'txtShikyubiDay7
        '
        Me.txtShikyubiDay7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay7.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay7.ClearAction = GrapeCity.Win.Input.ClearAction.WithoutSpin
        Me.txtShikyubiDay7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay7.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay7.Location = New System.Drawing.Point(120, 224)
        Me.txtShikyubiDay7.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
    End Sub

End Class

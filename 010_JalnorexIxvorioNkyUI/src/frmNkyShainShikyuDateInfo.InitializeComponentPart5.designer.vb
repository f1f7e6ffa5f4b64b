Partial Public Class frmNkyShainShikyuDateInfo
    Inherits Nky.UI.frmNkyBase

    '''<summary>
    '''デザイナーのサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance301 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance302 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance303 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance304 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance305 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance306 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance307 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance308 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance309 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance310 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance311 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance312 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance313 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance314 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.Size = New System.Drawing.Size(1, 160)
        Me.JalnorexLine3.TabIndex = 1842
        Me.JalnorexLine3.TabStop = False
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine4.Location = New System.Drawing.Point(16, 184)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine4.TabIndex = 1841
        Me.JalnorexLine4.TabStop = False
        '
        'JalnorexLine5
        '
        Me.JalnorexLine5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine5.Location = New System.Drawing.Point(16, 152)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine5.TabIndex = 1840
        Me.JalnorexLine5.TabStop = False
        '
        'JalnorexLine6
        '
        Me.JalnorexLine6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine6.Location = New System.Drawing.Point(16, 120)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine6.TabIndex = 1839
        Me.JalnorexLine6.TabStop = False
        '
        'JalnorexLine7
        '
        Me.JalnorexLine7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine7.Location = New System.Drawing.Point(16, 88)
        Me.JalnorexLine7.Name = "JalnorexLine7"
        Me.JalnorexLine7.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine7.TabIndex = 1838
        Me.JalnorexLine7.TabStop = False
        '
        'JalnorexLine8
        '
        Me.JalnorexLine8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine8.Location = New System.Drawing.Point(16, 56)
        Me.JalnorexLine8.Name = "JalnorexLine8"
        Me.JalnorexLine8.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine8.TabIndex = 1837
        Me.JalnorexLine8.TabStop = False
        '
        'JalnorexLine9
        '
        Me.JalnorexLine9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Line
        Me.JalnorexLine9.Location = New System.Drawing.Point(16, 24)
        Me.JalnorexLine9.Name = "JalnorexLine9"
        Me.JalnorexLine9.Size = New System.Drawing.Size(176, 1)
        Me.JalnorexLine9.TabIndex = 1836
        Me.JalnorexLine9.TabStop = False
        '
        'JalnorexLabel1
        '
        Appearance301.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance301
        Me.JalnorexLabel1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(144, 160)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel1.TabIndex = 1835
        Me.JalnorexLabel1.Text = "日"
        '
        'txtShoyobiDay5
        '
        Me.txtShoyobiDay5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiDay5.CalculateValue = CType(0, Long)
        Me.txtShoyobiDay5.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiDay5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiDay5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay5.Location = New System.Drawing.Point(120, 160)
        Me.txtShoyobiDay5.MaxValue = CType(31, Long)
        Me.txtShoyobiDay5.MinValue = CType(0, Long)
        Me.txtShoyobiDay5.Name = "txtShoyobiDay5"
        Me.txtShoyobiDay5.ReadOnly = True
        Me.txtShoyobiDay5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiDay5.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiDay5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay5.TabIndex = 14
        Me.txtShoyobiDay5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiDay5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiDay5.Value = Nothing
        '
        'JalnorexLabel2
        '
        Appearance302.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance302
        Me.JalnorexLabel2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(104, 160)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 1834
        Me.JalnorexLabel2.Text = "月"
        '
        'txtShoyobiMonth5
        '
        Me.txtShoyobiMonth5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiMonth5.CalculateValue = CType(0, Long)
        Me.txtShoyobiMonth5.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiMonth5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiMonth5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth5.Location = New System.Drawing.Point(80, 160)
        Me.txtShoyobiMonth5.MaxValue = CType(12, Long)
        Me.txtShoyobiMonth5.MinValue = CType(0, Long)
        Me.txtShoyobiMonth5.Name = "txtShoyobiMonth5"
        Me.txtShoyobiMonth5.ReadOnly = True
        Me.txtShoyobiMonth5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiMonth5.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiMonth5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth5.TabIndex = 13
        Me.txtShoyobiMonth5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiMonth5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiMonth5.Value = Nothing
        '
        'JalnorexLabel3
        '
        Appearance303.TextHAlignAsString = "Center"
        Appearance303.TextVAlignAsString = "Middle"
        Me.JalnorexLabel3.Appearance = Appearance303
        Me.JalnorexLabel3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel3.Location = New System.Drawing.Point(20, 160)
        Me.JalnorexLabel3.Name = "JalnorexLabel3"
        Me.JalnorexLabel3.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel3.TabIndex = 1833
        Me.JalnorexLabel3.Text = "5回"
        '
        'JalnorexLabel4
        '
        Appearance304.TextVAlignAsString = "Middle"
        Me.JalnorexLabel4.Appearance = Appearance304
        Me.JalnorexLabel4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel4.JustifyFull = True
        Me.JalnorexLabel4.Location = New System.Drawing.Point(144, 128)
        Me.JalnorexLabel4.Name = "JalnorexLabel4"
        Me.JalnorexLabel4.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel4.TabIndex = 1832
        Me.JalnorexLabel4.Text = "日"
        '
        'txtShoyobiDay4
        '
        Me.txtShoyobiDay4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiDay4.CalculateValue = CType(0, Long)
        Me.txtShoyobiDay4.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiDay4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiDay4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay4.Location = New System.Drawing.Point(120, 128)
        Me.txtShoyobiDay4.MaxValue = CType(31, Long)
        Me.txtShoyobiDay4.MinValue = CType(0, Long)
        Me.txtShoyobiDay4.Name = "txtShoyobiDay4"
        Me.txtShoyobiDay4.ReadOnly = True
        Me.txtShoyobiDay4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiDay4.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiDay4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay4.TabIndex = 11
        Me.txtShoyobiDay4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiDay4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiDay4.Value = Nothing
        '
        'JalnorexLabel5
        '
        Appearance305.TextVAlignAsString = "Middle"
        Me.JalnorexLabel5.Appearance = Appearance305
        Me.JalnorexLabel5.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel5.JustifyFull = True
        Me.JalnorexLabel5.Location = New System.Drawing.Point(104, 128)
        Me.JalnorexLabel5.Name = "JalnorexLabel5"
        Me.JalnorexLabel5.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel5.TabIndex = 1831
        Me.JalnorexLabel5.Text = "月"
        '
        'txtShoyobiMonth4
        '
        Me.txtShoyobiMonth4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiMonth4.CalculateValue = CType(0, Long)
        Me.txtShoyobiMonth4.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiMonth4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiMonth4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth4.Location = New System.Drawing.Point(80, 128)
        Me.txtShoyobiMonth4.MaxValue = CType(12, Long)
        Me.txtShoyobiMonth4.MinValue = CType(0, Long)
        Me.txtShoyobiMonth4.Name = "txtShoyobiMonth4"
        Me.txtShoyobiMonth4.ReadOnly = True
        Me.txtShoyobiMonth4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiMonth4.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiMonth4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth4.TabIndex = 10
        Me.txtShoyobiMonth4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiMonth4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiMonth4.Value = Nothing
        '
        'JalnorexLabel6
        '
        Appearance306.TextHAlignAsString = "Center"
        Appearance306.TextVAlignAsString = "Middle"
        Me.JalnorexLabel6.Appearance = Appearance306
        Me.JalnorexLabel6.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel6.Location = New System.Drawing.Point(20, 128)
        Me.JalnorexLabel6.Name = "JalnorexLabel6"
        Me.JalnorexLabel6.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel6.TabIndex = 1830
        Me.JalnorexLabel6.Text = "4回"
        '
        'JalnorexLabel7
        '
        Appearance307.TextVAlignAsString = "Middle"
        Me.JalnorexLabel7.Appearance = Appearance307
        Me.JalnorexLabel7.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel7.JustifyFull = True
        Me.JalnorexLabel7.Location = New System.Drawing.Point(144, 96)
        Me.JalnorexLabel7.Name = "JalnorexLabel7"
        Me.JalnorexLabel7.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel7.TabIndex = 1829
        Me.JalnorexLabel7.Text = "日"
        '
        'txtShoyobiDay3
        '
        Me.txtShoyobiDay3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiDay3.CalculateValue = CType(0, Long)
        Me.txtShoyobiDay3.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiDay3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiDay3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay3.Location = New System.Drawing.Point(120, 96)
        Me.txtShoyobiDay3.MaxValue = CType(31, Long)
        Me.txtShoyobiDay3.MinValue = CType(0, Long)
        Me.txtShoyobiDay3.Name = "txtShoyobiDay3"
        Me.txtShoyobiDay3.ReadOnly = True
        Me.txtShoyobiDay3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiDay3.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiDay3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay3.TabIndex = 8
        Me.txtShoyobiDay3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiDay3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiDay3.Value = Nothing
        '
        'JalnorexLabel8
        '
        Appearance308.TextVAlignAsString = "Middle"
        Me.JalnorexLabel8.Appearance = Appearance308
        Me.JalnorexLabel8.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel8.JustifyFull = True
        Me.JalnorexLabel8.Location = New System.Drawing.Point(104, 96)
        Me.JalnorexLabel8.Name = "JalnorexLabel8"
        Me.JalnorexLabel8.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel8.TabIndex = 1828
        Me.JalnorexLabel8.Text = "月"
        '
        'txtShoyobiMonth3
        '
        Me.txtShoyobiMonth3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiMonth3.CalculateValue = CType(0, Long)
        Me.txtShoyobiMonth3.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiMonth3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiMonth3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth3.Location = New System.Drawing.Point(80, 96)
        Me.txtShoyobiMonth3.MaxValue = CType(12, Long)
        Me.txtShoyobiMonth3.MinValue = CType(0, Long)
        Me.txtShoyobiMonth3.Name = "txtShoyobiMonth3"
        Me.txtShoyobiMonth3.ReadOnly = True
        Me.txtShoyobiMonth3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiMonth3.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiMonth3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth3.TabIndex = 7
        Me.txtShoyobiMonth3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiMonth3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiMonth3.Value = Nothing
        '
        'JalnorexLabel9
        '
        Appearance309.TextHAlignAsString = "Center"
        Appearance309.TextVAlignAsString = "Middle"
        Me.JalnorexLabel9.Appearance = Appearance309
        Me.JalnorexLabel9.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel9.Location = New System.Drawing.Point(20, 96)
        Me.JalnorexLabel9.Name = "JalnorexLabel9"
        Me.JalnorexLabel9.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel9.TabIndex = 1827
        Me.JalnorexLabel9.Text = "3回"
        '
        'JalnorexLabel10
        '
        Appearance310.TextVAlignAsString = "Middle"
        Me.JalnorexLabel10.Appearance = Appearance310
        Me.JalnorexLabel10.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel10.JustifyFull = True
        Me.JalnorexLabel10.Location = New System.Drawing.Point(144, 64)
        Me.JalnorexLabel10.Name = "JalnorexLabel10"
        Me.JalnorexLabel10.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel10.TabIndex = 1826
        Me.JalnorexLabel10.Text = "日"
        '
        'txtShoyobiDay2
        '
        Me.txtShoyobiDay2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiDay2.CalculateValue = CType(0, Long)
        Me.txtShoyobiDay2.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiDay2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiDay2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay2.Location = New System.Drawing.Point(120, 64)
        Me.txtShoyobiDay2.MaxValue = CType(31, Long)
        Me.txtShoyobiDay2.MinValue = CType(0, Long)
        Me.txtShoyobiDay2.Name = "txtShoyobiDay2"
        Me.txtShoyobiDay2.ReadOnly = True
        Me.txtShoyobiDay2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiDay2.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiDay2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay2.TabIndex = 5
        Me.txtShoyobiDay2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiDay2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiDay2.Value = Nothing
        '
        'JalnorexLabel11
        '
        Appearance311.TextVAlignAsString = "Middle"
        Me.JalnorexLabel11.Appearance = Appearance311
        Me.JalnorexLabel11.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel11.JustifyFull = True
        Me.JalnorexLabel11.Location = New System.Drawing.Point(104, 64)
        Me.JalnorexLabel11.Name = "JalnorexLabel11"
        Me.JalnorexLabel11.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel11.TabIndex = 1825
        Me.JalnorexLabel11.Text = "月"
        '
        'txtShoyobiMonth2
        '
        Me.txtShoyobiMonth2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiMonth2.CalculateValue = CType(0, Long)
        Me.txtShoyobiMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiMonth2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiMonth2.Location = New System.Drawing.Point(80, 64)
        Me.txtShoyobiMonth2.MaxValue = CType(12, Long)
        Me.txtShoyobiMonth2.MinValue = CType(0, Long)
        Me.txtShoyobiMonth2.Name = "txtShoyobiMonth2"
        Me.txtShoyobiMonth2.ReadOnly = True
        Me.txtShoyobiMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiMonth2.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiMonth2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiMonth2.TabIndex = 4
        Me.txtShoyobiMonth2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiMonth2.Value = Nothing
        '
        'JalnorexLabel12
        '
        Appearance312.TextHAlignAsString = "Center"
        Appearance312.TextVAlignAsString = "Middle"
        Me.JalnorexLabel12.Appearance = Appearance312
        Me.JalnorexLabel12.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel12.Location = New System.Drawing.Point(20, 64)
        Me.JalnorexLabel12.Name = "JalnorexLabel12"
        Me.JalnorexLabel12.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel12.TabIndex = 1824
        Me.JalnorexLabel12.Text = "2回"
        '
        'JalnorexLabel13
        '
        Appearance313.TextVAlignAsString = "Middle"
        Me.JalnorexLabel13.Appearance = Appearance313
        Me.JalnorexLabel13.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLabel13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel13.JustifyFull = True
        Me.JalnorexLabel13.Location = New System.Drawing.Point(144, 32)
        Me.JalnorexLabel13.Name = "JalnorexLabel13"
        Me.JalnorexLabel13.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel13.TabIndex = 1823
        Me.JalnorexLabel13.Text = "日"
        '
        'txtShoyobiDay1
        '
        Me.txtShoyobiDay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoyobiDay1.CalculateValue = CType(0, Long)
        Me.txtShoyobiDay1.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShoyobiDay1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShoyobiDay1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyobiDay1.Location = New System.Drawing.Point(120, 32)
        Me.txtShoyobiDay1.MaxValue = CType(31, Long)
        Me.txtShoyobiDay1.MinValue = CType(0, Long)
        Me.txtShoyobiDay1.Name = "txtShoyobiDay1"
        Me.txtShoyobiDay1.ReadOnly = True
        Me.txtShoyobiDay1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyobiDay1.Size = New System.Drawing.Size(24, 20)
        Me.txtShoyobiDay1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyobiDay1.TabIndex = 2
        Me.txtShoyobiDay1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShoyobiDay1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyobiDay1.Value = Nothing
        '
        'JalnorexLabel14
        '
        Appearance314.TextVAlignAsString = "Middle"
        Me.JalnorexLabel14.Appearance = Appearance314
        Me.JalnorexLabel14.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    End Sub

End Class

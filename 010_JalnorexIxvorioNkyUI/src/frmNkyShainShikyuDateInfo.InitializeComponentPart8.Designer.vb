Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    '''-----------------------------------------------------------------------------
    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。このメソッドの内容を 
    '''           コード エディタで変更しないでください。
    ''' </summary>
    '''-----------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        Dim AppearanceC14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceC2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'txtShoyoGenzeiZan1
        '
        Me.txtShoyoGenzeiZan1.Location = New System.Drawing.Point(144, 60)
        Me.txtShoyoGenzeiZan1.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiZan1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan1.Name = "txtShoyoGenzeiZan1"
        Me.txtShoyoGenzeiZan1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiZan1.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiZan1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan1.TabIndex = 2
        Me.txtShoyoGenzeiZan1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiZan1.Value = Nothing
        '
        'txtShoyoGenzeiZan2
        '
        Me.txtShoyoGenzeiZan2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan2.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiZan2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiZan2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan2.Enabled = False
        Me.txtShoyoGenzeiZan2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiZan2.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan2.Location = New System.Drawing.Point(144, 93)
        Me.txtShoyoGenzeiZan2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiZan2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan2.Name = "txtShoyoGenzeiZan2"
        Me.txtShoyoGenzeiZan2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiZan2.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiZan2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan2.TabIndex = 4
        Me.txtShoyoGenzeiZan2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiZan2.Value = Nothing
        '
        'txtShoyoGenzeiZan3
        '
        Me.txtShoyoGenzeiZan3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan3.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiZan3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiZan3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan3.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan3.Enabled = False
        Me.txtShoyoGenzeiZan3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiZan3.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan3.Location = New System.Drawing.Point(144, 124)
        Me.txtShoyoGenzeiZan3.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiZan3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan3.Name = "txtShoyoGenzeiZan3"
        Me.txtShoyoGenzeiZan3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiZan3.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiZan3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan3.TabIndex = 6
        Me.txtShoyoGenzeiZan3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiZan3.Value = Nothing
        '
        'txtShoyoGenzeiZan4
        '
        Me.txtShoyoGenzeiZan4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan4.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiZan4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiZan4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan4.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan4.Enabled = False
        Me.txtShoyoGenzeiZan4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiZan4.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan4.Location = New System.Drawing.Point(144, 158)
        Me.txtShoyoGenzeiZan4.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiZan4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan4.Name = "txtShoyoGenzeiZan4"
        Me.txtShoyoGenzeiZan4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiZan4.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiZan4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan4.TabIndex = 8
        Me.txtShoyoGenzeiZan4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiZan4.Value = Nothing
        '
        'txtShoyoGenzeiZan5
        '
        Me.txtShoyoGenzeiZan5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan5.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiZan5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiZan5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan5.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan5.Enabled = False
        Me.txtShoyoGenzeiZan5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiZan5.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiZan5.Location = New System.Drawing.Point(144, 188)
        Me.txtShoyoGenzeiZan5.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiZan5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiZan5.Name = "txtShoyoGenzeiZan5"
        Me.txtShoyoGenzeiZan5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiZan5.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiZan5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiZan5.TabIndex = 10
        Me.txtShoyoGenzeiZan5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiZan5.Value = Nothing
        '
        'JalnorexLine36
        '
        Me.JalnorexLine36.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine36.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine36.Location = New System.Drawing.Point(137, 26)
        Me.JalnorexLine36.Name = "JalnorexLine36"
        Me.JalnorexLine36.Size = New System.Drawing.Size(1, 191)
        Me.JalnorexLine36.TabIndex = 1845
        Me.JalnorexLine36.TabStop = False
        '
        'txtShoyoGenzeiGaku4
        '
        Me.txtShoyoGenzeiGaku4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku4.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiGaku4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiGaku4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku4.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku4.Enabled = False
        Me.txtShoyoGenzeiGaku4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiGaku4.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku4.Location = New System.Drawing.Point(63, 158)
        Me.txtShoyoGenzeiGaku4.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiGaku4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku4.Name = "txtShoyoGenzeiGaku4"
        Me.txtShoyoGenzeiGaku4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiGaku4.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiGaku4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku4.TabIndex = 7
        Me.txtShoyoGenzeiGaku4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiGaku4.Value = Nothing
        '
        'txtShoyoGenzeiGaku5
        '
        Me.txtShoyoGenzeiGaku5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku5.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiGaku5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiGaku5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku5.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku5.Enabled = False
        Me.txtShoyoGenzeiGaku5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiGaku5.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku5.Location = New System.Drawing.Point(63, 188)
        Me.txtShoyoGenzeiGaku5.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiGaku5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku5.Name = "txtShoyoGenzeiGaku5"
        Me.txtShoyoGenzeiGaku5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiGaku5.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiGaku5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku5.TabIndex = 9
        Me.txtShoyoGenzeiGaku5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiGaku5.Value = Nothing
        '
        'txtShoyoGenzeiGaku2
        '
        Me.txtShoyoGenzeiGaku2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku2.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiGaku2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiGaku2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku2.Enabled = False
        Me.txtShoyoGenzeiGaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiGaku2.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku2.Location = New System.Drawing.Point(63, 93)
        Me.txtShoyoGenzeiGaku2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiGaku2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku2.Name = "txtShoyoGenzeiGaku2"
        Me.txtShoyoGenzeiGaku2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiGaku2.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiGaku2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku2.TabIndex = 3
        Me.txtShoyoGenzeiGaku2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiGaku2.Value = Nothing
        '
        'JalnorexLine26
        '
        Me.JalnorexLine26.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine26.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine26.Location = New System.Drawing.Point(217, 26)
        Me.JalnorexLine26.Name = "JalnorexLine26"
        Me.JalnorexLine26.Size = New System.Drawing.Size(1, 190)
        Me.JalnorexLine26.TabIndex = 1844
        Me.JalnorexLine26.TabStop = False
        '
        'txtShoyoGenzeiGaku3
        '
        Me.txtShoyoGenzeiGaku3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku3.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiGaku3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiGaku3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku3.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku3.Enabled = False
        Me.txtShoyoGenzeiGaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiGaku3.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku3.Location = New System.Drawing.Point(63, 124)
        Me.txtShoyoGenzeiGaku3.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiGaku3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku3.Name = "txtShoyoGenzeiGaku3"
        Me.txtShoyoGenzeiGaku3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiGaku3.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiGaku3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku3.TabIndex = 5
        Me.txtShoyoGenzeiGaku3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiGaku3.Value = Nothing
        '
        'JalnorexLine27
        '
        Me.JalnorexLine27.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine27.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine27.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine27.Location = New System.Drawing.Point(56, 26)
        Me.JalnorexLine27.Name = "JalnorexLine27"
        Me.JalnorexLine27.Size = New System.Drawing.Size(1, 190)
        Me.JalnorexLine27.TabIndex = 1843
        Me.JalnorexLine27.TabStop = False
        '
        'txtShoyoGenzeiGaku1
        '
        Me.txtShoyoGenzeiGaku1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku1.ClearAction = GrapeCity.Win.Input.ClearAction.Value
        Me.txtShoyoGenzeiGaku1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Shadow
        Me.txtShoyoGenzeiGaku1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku1.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku1.Enabled = False
        Me.txtShoyoGenzeiGaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoGenzeiGaku1.Format = New GrapeCity.Win.Input.NumberFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShoyoGenzeiGaku1.Location = New System.Drawing.Point(63, 60)
        Me.txtShoyoGenzeiGaku1.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShoyoGenzeiGaku1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoGenzeiGaku1.Name = "txtShoyoGenzeiGaku1"
        Me.txtShoyoGenzeiGaku1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoyoGenzeiGaku1.Size = New System.Drawing.Size(68, 24)
        Me.txtShoyoGenzeiGaku1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoGenzeiGaku1.TabIndex = 1
        Me.txtShoyoGenzeiGaku1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShoyoGenzeiGaku1.Value = Nothing
        '
        'JalnorexLine28
        '
        Me.JalnorexLine28.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine28.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine28.Location = New System.Drawing.Point(16, 26)
        Me.JalnorexLine28.Name = "JalnorexLine28"
        Me.JalnorexLine28.Size = New System.Drawing.Size(1, 190)
        Me.JalnorexLine28.TabIndex = 1842
        Me.JalnorexLine28.TabStop = False
        '
        'JalnorexLine29
        '
        Me.JalnorexLine29.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine29.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine29.Location = New System.Drawing.Point(16, 216)
        Me.JalnorexLine29.Name = "JalnorexLine29"
        Me.JalnorexLine29.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine29.TabIndex = 1841
        Me.JalnorexLine29.TabStop = False
        '
        'JalnorexLine30
        '
        Me.JalnorexLine30.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine30.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine30.Location = New System.Drawing.Point(16, 184)
        Me.JalnorexLine30.Name = "JalnorexLine30"
        Me.JalnorexLine30.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine30.TabIndex = 1840
        Me.JalnorexLine30.TabStop = False
        '
        'JalnorexLine31
        '
        Me.JalnorexLine31.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine31.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine31.Location = New System.Drawing.Point(16, 152)
        Me.JalnorexLine31.Name = "JalnorexLine31"
        Me.JalnorexLine31.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine31.TabIndex = 1839
        Me.JalnorexLine31.TabStop = False
        '
        'JalnorexLine32
        '
        Me.JalnorexLine32.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine32.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine32.Location = New System.Drawing.Point(16, 120)
        Me.JalnorexLine32.Name = "JalnorexLine32"
        Me.JalnorexLine32.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine32.TabIndex = 1838
        Me.JalnorexLine32.TabStop = False
        '
        'JalnorexLine33
        '
        Me.JalnorexLine33.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine33.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine33.Location = New System.Drawing.Point(16, 88)
        Me.JalnorexLine33.Name = "JalnorexLine33"
        Me.JalnorexLine33.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine33.TabIndex = 1837
        Me.JalnorexLine33.TabStop = False
        '
        'JalnorexLine34
        '
        Me.JalnorexLine34.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine34.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine34.Location = New System.Drawing.Point(16, 56)
        Me.JalnorexLine34.Name = "JalnorexLine34"
        Me.JalnorexLine34.Size = New System.Drawing.Size(202, 1)
        Me.JalnorexLine34.TabIndex = 1836
        Me.JalnorexLine34.TabStop = False
        '
        'lblShikyukaiR5
        '
        AppearanceC14.TextHAlignAsString = "Center"
        AppearanceC14.TextVAlignAsString = "Middle"
        Me.lblShikyukaiR5.Appearance = AppearanceC14
        Me.lblShikyukaiR5.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyukaiR5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyukaiR5.Location = New System.Drawing.Point(19, 192)
        Me.lblShikyukaiR5.Name = "lblShikyukaiR5"
        Me.lblShikyukaiR5.Size = New System.Drawing.Size(35, 24)
        Me.lblShikyukaiR5.TabIndex = 1833
        Me.lblShikyukaiR5.Text = "5回"
        '
        'lblShikyukaiR4
        '
        AppearanceC15.TextHAlignAsString = "Center"
        AppearanceC15.TextVAlignAsString = "Middle"
        Me.lblShikyukaiR4.Appearance = AppearanceC15
        Me.lblShikyukaiR4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyukaiR4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyukaiR4.Location = New System.Drawing.Point(19, 160)
        Me.lblShikyukaiR4.Name = "lblShikyukaiR4"
        Me.lblShikyukaiR4.Size = New System.Drawing.Size(35, 24)
        Me.lblShikyukaiR4.TabIndex = 1830
        Me.lblShikyukaiR4.Text = "4回"
        '
        'lblShikyukaiR3
        '
        AppearanceC16.TextHAlignAsString = "Center"
        AppearanceC16.TextVAlignAsString = "Middle"
        Me.lblShikyukaiR3.Appearance = AppearanceC16
        Me.lblShikyukaiR3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyukaiR3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyukaiR3.Location = New System.Drawing.Point(19, 128)
        Me.lblShikyukaiR3.Name = "lblShikyukaiR3"
        Me.lblShikyukaiR3.Size = New System.Drawing.Size(35, 24)
        Me.lblShikyukaiR3.TabIndex = 1827
        Me.lblShikyukaiR3.Text = "3回"
        '
        'lblShikyukaiR2
        '
        AppearanceC17.TextHAlignAsString = "Center"
        AppearanceC17.TextVAlignAsString = "Middle"
        Me.lblShikyukaiR2.Appearance = AppearanceC17
        Me.lblShikyukaiR2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyukaiR2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyukaiR2.Location = New System.Drawing.Point(19, 96)
        Me.lblShikyukaiR2.Name = "lblShikyukaiR2"
        Me.lblShikyukaiR2.Size = New System.Drawing.Size(35, 24)
        Me.lblShikyukaiR2.TabIndex = 1824
        Me.lblShikyukaiR2.Text = "2回"
        '
        'lblShikyukaiR1
        '
        AppearanceC18.TextHAlignAsString = "Center"
        AppearanceC18.TextVAlignAsString = "Middle"
        Me.lblShikyukaiR1.Appearance = AppearanceC18
        Me.lblShikyukaiR1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyukaiR1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyukaiR1.Location = New System.Drawing.Point(19, 64)
        Me.lblShikyukaiR1.Name = "lblShikyukaiR1"
        Me.lblShikyukaiR1.Size = New System.Drawing.Size(35, 24)
        Me.lblShikyukaiR1.TabIndex = 1821
        Me.lblShikyukaiR1.Text = "1回"
        '
        'lblGenzei
        '
        AppearanceC19.TextVAlignAsString = "Middle"
        Me.lblGenzei.Appearance = AppearanceC19
        Me.lblGenzei.AutoSize = True
        Me.lblGenzei.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenzei.Location = New System.Drawing.Point(488, 73)
        Me.lblGenzei.Name = "lblGenzei"
        Me.lblGenzei.Size = New System.Drawing.Size(420, 15)
        Me.lblGenzei.TabIndex = 1735
        Me.lblGenzei.Text = "※明細登録後に減税額が異なる場合のみ、金額を訂正してください。"
        '
        'lblGenzeiCaution1
        '
        AppearanceC20.BackColor = System.Drawing.Color.Transparent
        AppearanceC20.ForeColor = System.Drawing.Color.Red
        AppearanceC20.TextVAlignAsString = "Middle"
        Me.lblGenzeiCaution1.Appearance = AppearanceC20
        Me.lblGenzeiCaution1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenzeiCaution1.Location = New System.Drawing.Point(752, 348)
        Me.lblGenzeiCaution1.Name = "lblGenzeiCaution1"
        Me.lblGenzeiCaution1.Size = New System.Drawing.Size(222, 61)
        Me.lblGenzeiCaution1.TabIndex = 1736
        Me.lblGenzeiCaution1.Text = "定額減税額の減税合計の上限や、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "賞与支給日、" &
            "明細の登録順などに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ついてはチェックしていません。"
        '
        'lblGenzeiCaution2
        '
        AppearanceC21.ForeColor = System.Drawing.Color.Red
        AppearanceC21.TextVAlignAsString = "Middle"
        Me.lblGenzeiCaution2.Appearance = AppearanceC21
        Me.lblGenzeiCaution2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenzeiCaution2.Location = New System.Drawing.Point(752, 410)
        Me.lblGenzeiCaution2.Name = "lblGenzeiCaution2"
        Me.lblGenzeiCaution2.Size = New System.Drawing.Size(220, 61)
        Me.lblGenzeiCaution2.TabIndex = 1737
        Me.lblGenzeiCaution2.Text = "明細入力で計算がおこなわれると、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "この画面で入力した金額は再計算" &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "されます。"
        '
        'lblGenzeiCaution3
        '
        AppearanceC22.ForeColor = System.Drawing.Color.Red
        AppearanceC22.TextVAlignAsString = "Middle"
        Me.lblGenzeiCaution3.Appearance = AppearanceC22
        Me.lblGenzeiCaution3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGenzeiCaution3.Location = New System.Drawing.Point(752, 478)
        Me.lblGenzeiCaution3.Name = "lblGenzeiCaution3"
        Me.lblGenzeiCaution3.Size = New System.Drawing.Size(222, 26)
        Me.lblGenzeiCaution3.TabIndex = 1738
        Me.lblGenzeiCaution3.Text = "入力時には十分ご注意ください。"
        '
        'JalnorexLine37
        '
        Me.JalnorexLine37.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexLine37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLine37.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.JalnorexLine37.Location = New System.Drawing.Point(16, 26)
        Me.JalnorexLine37.Name = "JalnorexLine37"
        Me.JalnorexLine37.Size = New System.Drawing.Size(216, 1)
        Me.JalnorexLine37.TabIndex = 1807
        Me.JalnorexLine37.TabStop = False
        '
        'lblKyuyoGenzeiGakuRetsu
        '
        AppearanceC2.TextHAlignAsString = "Right"
        AppearanceC2.TextVAlignAsString = "Middle"
        Me.lblKyuyoGenzeiGakuRetsu.Appearance = AppearanceC2
        Me.lblKyuyoGenzeiGakuRetsu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))

    End Sub

End Class

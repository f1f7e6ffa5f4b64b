Partial Public Class frmNkyGensenInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    '''-----------------------------------------------------------------------
    '''<summary>
    '''コンポーネント デザイナーで必要です。
    '''</summary>
    '''-----------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtShotokuKojogoKingaku
        '
        Me.txtShotokuKojogoKingaku.Size = New System.Drawing.Size(100, 20)
        Me.txtShotokuKojogoKingaku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShotokuKojogoKingaku.TabIndex = 4
        Me.txtShotokuKojogoKingaku.TabStop = False
        Me.txtShotokuKojogoKingaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShotokuKojogoKingaku.Value = Nothing
        '
        'lblYen1
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblYen1.Appearance = Appearance15
        Me.lblYen1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen1.Location = New System.Drawing.Point(298, 26)
        Me.lblYen1.Name = "lblYen1"
        Me.lblYen1.Size = New System.Drawing.Size(20, 20)
        Me.lblYen1.TabIndex = 550
        Me.lblYen1.Text = "円"
        '
        'lblUchi1
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblUchi1.Appearance = Appearance16
        Me.lblUchi1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUchi1.Location = New System.Drawing.Point(146, 26)
        Me.lblUchi1.Name = "lblUchi1"
        Me.lblUchi1.Size = New System.Drawing.Size(20, 20)
        Me.lblUchi1.TabIndex = 549
        Me.lblUchi1.Text = "内"
        '
        'txtShiharaiKingaku
        '
        Me.txtShiharaiKingaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShiharaiKingaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShiharaiKingaku.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShiharaiKingaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShiharaiKingaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShiharaiKingaku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShiharaiKingaku.Location = New System.Drawing.Point(179, 54)
        Me.txtShiharaiKingaku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShiharaiKingaku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShiharaiKingaku.Name = "txtShiharaiKingaku"
        Me.txtShiharaiKingaku.ReadOnly = True
        Me.txtShiharaiKingaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShiharaiKingaku.Size = New System.Drawing.Size(100, 20)
        Me.txtShiharaiKingaku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShiharaiKingaku.TabIndex = 3
        Me.txtShiharaiKingaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShiharaiKingaku.Value = Nothing
        '
        'txtShiharaiKingakuUchi
        '
        Me.txtShiharaiKingakuUchi.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShiharaiKingakuUchi.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShiharaiKingakuUchi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShiharaiKingakuUchi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShiharaiKingakuUchi.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShiharaiKingakuUchi.Location = New System.Drawing.Point(179, 31)
        Me.txtShiharaiKingakuUchi.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShiharaiKingakuUchi.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShiharaiKingakuUchi.Name = "txtShiharaiKingakuUchi"
        Me.txtShiharaiKingakuUchi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShiharaiKingakuUchi.Size = New System.Drawing.Size(100, 20)
        Me.txtShiharaiKingakuUchi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShiharaiKingakuUchi.TabIndex = 2
        Me.txtShiharaiKingakuUchi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShiharaiKingakuUchi.Value = Nothing
        '
        'JalnorexLine5
        '
        Me.JalnorexLine5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine5.Location = New System.Drawing.Point(899, 0)
        Me.JalnorexLine5.Name = "JalnorexLine5"
        Me.JalnorexLine5.Size = New System.Drawing.Size(1, 480)
        Me.JalnorexLine5.TabIndex = 546
        Me.JalnorexLine5.TabStop = False
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine4.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(1, 480)
        Me.JalnorexLine4.TabIndex = 545
        Me.JalnorexLine4.TabStop = False
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine3.Location = New System.Drawing.Point(0, 479)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine3.TabIndex = 544
        Me.JalnorexLine3.TabStop = False
        '
        'JalnorexLine1
        '
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine1.Location = New System.Drawing.Point(0, 25)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine1.TabIndex = 542
        Me.JalnorexLine1.TabStop = False
        '
        'txtShubetsuUnder
        '
        Me.txtShubetsuUnder.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShubetsuUnder.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShubetsuUnder.Location = New System.Drawing.Point(29, 54)
        Me.txtShubetsuUnder.MaxLength = 10
        Me.txtShubetsuUnder.Name = "txtShubetsuUnder"
        Me.txtShubetsuUnder.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShubetsuUnder.Size = New System.Drawing.Size(84, 20)
        Me.txtShubetsuUnder.TabIndex = 1
        Me.txtShubetsuUnder.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShubetsuOver
        '
        Me.txtShubetsuOver.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShubetsuOver.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShubetsuOver.Location = New System.Drawing.Point(29, 31)
        Me.txtShubetsuOver.MaxLength = 10
        Me.txtShubetsuOver.Name = "txtShubetsuOver"
        Me.txtShubetsuOver.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShubetsuOver.Size = New System.Drawing.Size(84, 20)
        Me.txtShubetsuOver.TabIndex = 0
        Me.txtShubetsuOver.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblNin
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblNin.Appearance = Appearance13
        Me.lblNin.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNin.Location = New System.Drawing.Point(878, 124)
        Me.lblNin.Name = "lblNin"
        Me.lblNin.Size = New System.Drawing.Size(20, 20)
        Me.lblNin.TabIndex = 539
        Me.lblNin.Text = "人"
        '
        'txtHiKyojushaSu
        '
        Me.txtHiKyojushaSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtHiKyojushaSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiKyojushaSu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtHiKyojushaSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtHiKyojushaSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiKyojushaSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtHiKyojushaSu.Location = New System.Drawing.Point(838, 128)
        Me.txtHiKyojushaSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtHiKyojushaSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHiKyojushaSu.Name = "txtHiKyojushaSu"
        Me.txtHiKyojushaSu.ReadOnly = True
        Me.txtHiKyojushaSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtHiKyojushaSu.Size = New System.Drawing.Size(25, 20)
        Me.txtHiKyojushaSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHiKyojushaSu.TabIndex = 21
        Me.txtHiKyojushaSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHiKyojushaSu.Value = Nothing
        '
        'lblHiKyojushaSu2
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblHiKyojushaSu2.Appearance = Appearance14
        Me.lblHiKyojushaSu2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiKyojushaSu2.JustifyFull = True
        Me.lblHiKyojushaSu2.Location = New System.Drawing.Point(816, 100)
        Me.lblHiKyojushaSu2.Name = "lblHiKyojushaSu2"
        Me.lblHiKyojushaSu2.Size = New System.Drawing.Size(78, 20)
        Me.lblHiKyojushaSu2.TabIndex = 538
        Me.lblHiKyojushaSu2.Text = "親族の数"
        '
        'lblHiKyojushaSu1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblHiKyojushaSu1.Appearance = Appearance8
        Me.lblHiKyojushaSu1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiKyojushaSu1.JustifyFull = True
        Me.lblHiKyojushaSu1.Location = New System.Drawing.Point(816, 82)
        Me.lblHiKyojushaSu1.Name = "lblHiKyojushaSu1"
        Me.lblHiKyojushaSu1.Size = New System.Drawing.Size(78, 20)
        Me.lblHiKyojushaSu1.TabIndex = 537
        Me.lblHiKyojushaSu1.Text = "非居住者"
        '
        'txtNenshoSu
        '
        Me.txtNenshoSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtNenshoSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNenshoSu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtNenshoSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtNenshoSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtNenshoSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtNenshoSu.Location = New System.Drawing.Point(605, 128)
        Me.txtNenshoSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtNenshoSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtNenshoSu.Name = "txtNenshoSu"
        Me.txtNenshoSu.ReadOnly = True
        Me.txtNenshoSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtNenshoSu.Size = New System.Drawing.Size(25, 20)
        Me.txtNenshoSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtNenshoSu.TabIndex = 17
        Me.txtNenshoSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtNenshoSu.Value = Nothing
        '
        'lblUchi4
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblUchi4.Appearance = Appearance1
        Me.lblUchi4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUchi4.Location = New System.Drawing.Point(660, 124)
        Me.lblUchi4.Name = "lblUchi4"
        Me.lblUchi4.Size = New System.Drawing.Size(20, 20)
        Me.lblUchi4.TabIndex = 535
        Me.lblUchi4.Text = "内"
        '
        'lblShogaiOtherSu
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShogaiOtherSu.Appearance = Appearance2
        Me.lblShogaiOtherSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShogaiOtherSu.JustifyFull = True
        Me.lblShogaiOtherSu.Location = New System.Drawing.Point(757, 103)
        Me.lblShogaiOtherSu.Name = "lblShogaiOtherSu"
        Me.lblShogaiOtherSu.Size = New System.Drawing.Size(50, 20)
        Me.lblShogaiOtherSu.TabIndex = 534
        Me.lblShogaiOtherSu.Text = "その他"
        '
        'lblShogaiTokubetsuSu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShogaiTokubetsuSu.Appearance = Appearance3
        Me.lblShogaiTokubetsuSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShogaiTokubetsuSu.JustifyFull = True
        Me.lblShogaiTokubetsuSu.Location = New System.Drawing.Point(665, 103)
        Me.lblShogaiTokubetsuSu.Name = "lblShogaiTokubetsuSu"
        Me.lblShogaiTokubetsuSu.Size = New System.Drawing.Size(78, 20)
        Me.lblShogaiTokubetsuSu.TabIndex = 533
        Me.lblShogaiTokubetsuSu.Text = "特別"
        '
        'lblShogaiSu
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShogaiSu.Appearance = Appearance4
        Me.lblShogaiSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShogaiSu.JustifyFull = True
        Me.lblShogaiSu.Location = New System.Drawing.Point(662, 82)
        Me.lblShogaiSu.Name = "lblShogaiSu"
        Me.lblShogaiSu.Size = New System.Drawing.Size(144, 20)
        Me.lblShogaiSu.TabIndex = 532
        Me.lblShogaiSu.Text = "障害者の数"
        '
        'lblNenshoSu2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblNenshoSu2.Appearance = Appearance5
        Me.lblNenshoSu2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenshoSu2.Location = New System.Drawing.Point(604, 100)
        Me.lblNenshoSu2.Name = "lblNenshoSu2"
        Me.lblNenshoSu2.Size = New System.Drawing.Size(36, 20)
        Me.lblNenshoSu2.TabIndex = 531
        Me.lblNenshoSu2.Text = "の数"
        '
        'lblNenshoSu1
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblNenshoSu1.Appearance = Appearance6
        Me.lblNenshoSu1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenshoSu1.Location = New System.Drawing.Point(586, 82)
        Me.lblNenshoSu1.Name = "lblNenshoSu1"
        Me.lblNenshoSu1.Size = New System.Drawing.Size(68, 20)
        Me.lblNenshoSu1.TabIndex = 530
        Me.lblNenshoSu1.Text = "16歳未満"
        '
        'lblJu3
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblJu3.Appearance = Appearance9
        Me.lblJu3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJu3.Location = New System.Drawing.Point(530, 124)
        Me.lblJu3.Name = "lblJu3"
        Me.lblJu3.Size = New System.Drawing.Size(20, 20)
        Me.lblJu3.TabIndex = 529
        Me.lblJu3.Text = "従"
        '
        'txtFuyoOtherSuJu
        '
        Me.txtFuyoOtherSuJu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoOtherSuJu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoOtherSuJu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtFuyoOtherSuJu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoOtherSuJu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoOtherSuJu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoOtherSuJu.Location = New System.Drawing.Point(551, 128)
        Me.txtFuyoOtherSuJu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoOtherSuJu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoOtherSuJu.Name = "txtFuyoOtherSuJu"
        Me.txtFuyoOtherSuJu.ReadOnly = True
        Me.txtFuyoOtherSuJu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtFuyoOtherSuJu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoOtherSuJu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoOtherSuJu.TabIndex = 16
        Me.txtFuyoOtherSuJu.TabStop = False
        Me.txtFuyoOtherSuJu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFuyoOtherSuJu.Value = Nothing
        '
        'lblFuyoOtherSu
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblFuyoOtherSu.Appearance = Appearance10
        Me.lblFuyoOtherSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoOtherSu.JustifyFull = True
        Me.lblFuyoOtherSu.Location = New System.Drawing.Point(499, 103)
        Me.lblFuyoOtherSu.Name = "lblFuyoOtherSu"
        Me.lblFuyoOtherSu.Size = New System.Drawing.Size(78, 20)
        Me.lblFuyoOtherSu.TabIndex = 527
        Me.lblFuyoOtherSu.Text = "その他"
        '
        'lblJu2
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblJu2.Appearance = Appearance11
        Me.lblJu2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJu2.Location = New System.Drawing.Point(441, 124)
        Me.lblJu2.Name = "lblJu2"
        Me.lblJu2.Size = New System.Drawing.Size(20, 20)
        Me.lblJu2.TabIndex = 524
        Me.lblJu2.Text = "従"
        '
        'lblUchi3
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblUchi3.Appearance = Appearance12
        Me.lblUchi3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUchi3.Location = New System.Drawing.Point(358, 124)
        Me.lblUchi3.Name = "lblUchi3"
        Me.lblUchi3.Size = New System.Drawing.Size(20, 20)
        Me.lblUchi3.TabIndex = 526
        Me.lblUchi3.Text = "内"
        '
        'lblFuyoRojinSu
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblFuyoRojinSu.Appearance = Appearance17
        Me.lblFuyoRojinSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoRojinSu.JustifyFull = True
        Me.lblFuyoRojinSu.Location = New System.Drawing.Point(357, 103)
        Me.lblFuyoRojinSu.Name = "lblFuyoRojinSu"
        Me.lblFuyoRojinSu.Size = New System.Drawing.Size(128, 20)
        Me.lblFuyoRojinSu.TabIndex = 525
        Me.lblFuyoRojinSu.Text = "老人"
        '
        'lblJu1
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblJu1.Appearance = Appearance18
        Me.lblJu1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJu1.Location = New System.Drawing.Point(304, 124)
        Me.lblJu1.Name = "lblJu1"
        Me.lblJu1.Size = New System.Drawing.Size(20, 20)
        Me.lblJu1.TabIndex = 524
        Me.lblJu1.Text = "従"
        '
        'lblFuyoTokuteiSu
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblFuyoTokuteiSu.Appearance = Appearance19
        Me.lblFuyoTokuteiSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoTokuteiSu.JustifyFull = True
        Me.lblFuyoTokuteiSu.Location = New System.Drawing.Point(273, 103)
        Me.lblFuyoTokuteiSu.Name = "lblFuyoTokuteiSu"
        Me.lblFuyoTokuteiSu.Size = New System.Drawing.Size(78, 20)
        Me.lblFuyoTokuteiSu.TabIndex = 523
        Me.lblFuyoTokuteiSu.Text = "特定"
        '
        'lblFuyoSu
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblFuyoSu.Appearance = Appearance20
        Me.lblFuyoSu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoSu.JustifyFull = True
        Me.lblFuyoSu.Location = New System.Drawing.Point(279, 82)
        Me.lblFuyoSu.Name = "lblFuyoSu"
        Me.lblFuyoSu.Size = New System.Drawing.Size(296, 20)
        Me.lblFuyoSu.TabIndex = 522
        Me.lblFuyoSu.Text = "控除対象扶養親族の数"
        '
        'lblHaiTokubetsuKojo2
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblHaiTokubetsuKojo2.Appearance = Appearance21
        Me.lblHaiTokubetsuKojo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaiTokubetsuKojo2.JustifyFull = True
        Me.lblHaiTokubetsuKojo2.Location = New System.Drawing.Point(122, 102)
        Me.lblHaiTokubetsuKojo2.Name = "lblHaiTokubetsuKojo2"
        Me.lblHaiTokubetsuKojo2.Size = New System.Drawing.Size(140, 20)
        Me.lblHaiTokubetsuKojo2.TabIndex = 521
        Me.lblHaiTokubetsuKojo2.Text = "控除の額"
        '
        'lblHaiTokubetsuKojo1
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblHaiTokubetsuKojo1.Appearance = Appearance22
        Me.lblHaiTokubetsuKojo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaiTokubetsuKojo1.JustifyFull = True
        Me.lblHaiTokubetsuKojo1.Location = New System.Drawing.Point(122, 82)
        Me.lblHaiTokubetsuKojo1.Name = "lblHaiTokubetsuKojo1"
        Me.lblHaiTokubetsuKojo1.Size = New System.Drawing.Size(140, 20)
        Me.lblHaiTokubetsuKojo1.TabIndex = 520
        Me.lblHaiTokubetsuKojo1.Text = "配偶者特別"
        '
        'lblKojoTaishoHaigushaUmu2
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblKojoTaishoHaigushaUmu2.Appearance = Appearance23
        Me.lblKojoTaishoHaigushaUmu2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojoTaishoHaigushaUmu2.JustifyFull = True
        Me.lblKojoTaishoHaigushaUmu2.Location = New System.Drawing.Point(8, 102)
        Me.lblKojoTaishoHaigushaUmu2.Name = "lblKojoTaishoHaigushaUmu2"
        Me.lblKojoTaishoHaigushaUmu2.Size = New System.Drawing.Size(107, 20)
        Me.lblKojoTaishoHaigushaUmu2.TabIndex = 519
        Me.lblKojoTaishoHaigushaUmu2.Text = "の有無等"
        '
        'lblKojoTaishoHaigushaUmu1
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKojoTaishoHaigushaUmu1.Appearance = Appearance24
        Me.lblKojoTaishoHaigushaUmu1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojoTaishoHaigushaUmu1.JustifyFull = True
        Me.lblKojoTaishoHaigushaUmu1.Location = New System.Drawing.Point(5, 82)
        Me.lblKojoTaishoHaigushaUmu1.Name = "lblKojoTaishoHaigushaUmu1"
        Me.lblKojoTaishoHaigushaUmu1.Size = New System.Drawing.Size(110, 20)
        Me.lblKojoTaishoHaigushaUmu1.TabIndex = 518
        Me.lblKojoTaishoHaigushaUmu1.Text = "控除対象配偶者"
        '
        'txtShogaiOtherSu
        '
        Me.txtShogaiOtherSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShogaiOtherSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiOtherSu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShogaiOtherSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiOtherSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiOtherSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiOtherSu.Location = New System.Drawing.Point(769, 128)
        Me.txtShogaiOtherSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtShogaiOtherSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiOtherSu.Name = "txtShogaiOtherSu"
        Me.txtShogaiOtherSu.ReadOnly = True
        Me.txtShogaiOtherSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShogaiOtherSu.Size = New System.Drawing.Size(25, 20)
        Me.txtShogaiOtherSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiOtherSu.TabIndex = 20
        Me.txtShogaiOtherSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShogaiOtherSu.Value = Nothing
        '
        'txtShogaiTokubetsuSu
        '
        Me.txtShogaiTokubetsuSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShogaiTokubetsuSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiTokubetsuSu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearValue
        Me.txtShogaiTokubetsuSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiTokubetsuSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiTokubetsuSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiTokubetsuSu.Location = New System.Drawing.Point(721, 128)
        Me.txtShogaiTokubetsuSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtShogaiTokubetsuSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiTokubetsuSu.Name = "txtShogaiTokubetsuSu"
        Me.txtShogaiTokubetsuSu.ReadOnly = True
        Me.txtShogaiTokubetsuSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShogaiTokubetsuSu.Size = New System.Drawing.Size(25, 20)
        Me.txtShogaiTokubetsuSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiTokubetsuSu.TabIndex = 19
        Me.txtShogaiTokubetsuSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShogaiTokubetsuSu.Value = Nothing
        '
        'txtShogaiTokubetsuSuUchi
        '
        Me.txtShogaiTokubetsuSuUchi.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
    End Sub

End Class

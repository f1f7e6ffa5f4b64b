Partial Public Class frmNkyGensenInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtShogaiTokubetsuSuUchi
        '
        Me.txtShogaiTokubetsuSuUchi.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiTokubetsuSuUchi.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtShogaiTokubetsuSuUchi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiTokubetsuSuUchi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiTokubetsuSuUchi.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtShogaiTokubetsuSuUchi.Location = New System.Drawing.Point(680, 128)
        Me.txtShogaiTokubetsuSuUchi.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtShogaiTokubetsuSuUchi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShogaiTokubetsuSuUchi.Name = "txtShogaiTokubetsuSuUchi"
        Me.txtShogaiTokubetsuSuUchi.ReadOnly = True
        Me.txtShogaiTokubetsuSuUchi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShogaiTokubetsuSuUchi.Size = New System.Drawing.Size(25, 20)
        Me.txtShogaiTokubetsuSuUchi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShogaiTokubetsuSuUchi.TabIndex = 18
        Me.txtShogaiTokubetsuSuUchi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtShogaiTokubetsuSuUchi.Value = Nothing
        '
        'txtFuyoOtherSu
        '
        Me.txtFuyoOtherSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoOtherSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoOtherSu.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoOtherSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoOtherSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoOtherSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoOtherSu.Location = New System.Drawing.Point(498, 128)
        Me.txtFuyoOtherSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoOtherSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoOtherSu.Name = "txtFuyoOtherSu"
        Me.txtFuyoOtherSu.ReadOnly = True
        Me.txtFuyoOtherSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoOtherSu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoOtherSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoOtherSu.TabIndex = 15
        Me.txtFuyoOtherSu.TabStop = False
        Me.txtFuyoOtherSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoOtherSu.Value = Nothing
        '
        'txtFuyoRojinSuJu
        '
        Me.txtFuyoRojinSuJu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoRojinSuJu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSuJu.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoRojinSuJu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSuJu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSuJu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSuJu.Location = New System.Drawing.Point(462, 128)
        Me.txtFuyoRojinSuJu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoRojinSuJu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSuJu.Name = "txtFuyoRojinSuJu"
        Me.txtFuyoRojinSuJu.ReadOnly = True
        Me.txtFuyoRojinSuJu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoRojinSuJu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoRojinSuJu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSuJu.TabIndex = 14
        Me.txtFuyoRojinSuJu.TabStop = False
        Me.txtFuyoRojinSuJu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoRojinSuJu.Value = Nothing
        '
        'txtFuyoRojinSu
        '
        Me.txtFuyoRojinSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoRojinSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSu.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoRojinSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSu.Location = New System.Drawing.Point(410, 128)
        Me.txtFuyoRojinSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoRojinSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSu.Name = "txtFuyoRojinSu"
        Me.txtFuyoRojinSu.ReadOnly = True
        Me.txtFuyoRojinSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoRojinSu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoRojinSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSu.TabIndex = 13
        Me.txtFuyoRojinSu.TabStop = False
        Me.txtFuyoRojinSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoRojinSu.Value = Nothing
        '
        'txtFuyoRojinSuUchi
        '
        Me.txtFuyoRojinSuUchi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoRojinSuUchi.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSuUchi.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoRojinSuUchi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSuUchi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSuUchi.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoRojinSuUchi.Location = New System.Drawing.Point(378, 128)
        Me.txtFuyoRojinSuUchi.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoRojinSuUchi.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoRojinSuUchi.Name = "txtFuyoRojinSuUchi"
        Me.txtFuyoRojinSuUchi.ReadOnly = True
        Me.txtFuyoRojinSuUchi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoRojinSuUchi.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoRojinSuUchi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoRojinSuUchi.TabIndex = 12
        Me.txtFuyoRojinSuUchi.TabStop = False
        Me.txtFuyoRojinSuUchi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoRojinSuUchi.Value = Nothing
        '
        'txtFuyoTokuteiSuJu
        '
        Me.txtFuyoTokuteiSuJu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoTokuteiSuJu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTokuteiSuJu.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoTokuteiSuJu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoTokuteiSuJu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTokuteiSuJu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoTokuteiSuJu.Location = New System.Drawing.Point(324, 128)
        Me.txtFuyoTokuteiSuJu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoTokuteiSuJu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTokuteiSuJu.Name = "txtFuyoTokuteiSuJu"
        Me.txtFuyoTokuteiSuJu.ReadOnly = True
        Me.txtFuyoTokuteiSuJu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoTokuteiSuJu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoTokuteiSuJu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTokuteiSuJu.TabIndex = 11
        Me.txtFuyoTokuteiSuJu.TabStop = False
        Me.txtFuyoTokuteiSuJu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoTokuteiSuJu.Value = Nothing
        '
        'txtFuyoTokuteiSu
        '
        Me.txtFuyoTokuteiSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFuyoTokuteiSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTokuteiSu.ClearAction = GrapeCity.Win.Input.ClearAction.ToZero
        Me.txtFuyoTokuteiSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoTokuteiSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTokuteiSu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtFuyoTokuteiSu.Location = New System.Drawing.Point(273, 128)
        Me.txtFuyoTokuteiSu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoTokuteiSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoTokuteiSu.Name = "txtFuyoTokuteiSu"
        Me.txtFuyoTokuteiSu.ReadOnly = True
        Me.txtFuyoTokuteiSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoTokuteiSu.Size = New System.Drawing.Size(25, 20)
        Me.txtFuyoTokuteiSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoTokuteiSu.TabIndex = 10
        Me.txtFuyoTokuteiSu.TabStop = False
        Me.txtFuyoTokuteiSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtFuyoTokuteiSu.Value = Nothing
        '
        'txtKojoTaishoHaigushaUmu
        '
        Me.txtKojoTaishoHaigushaUmu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoTaishoHaigushaUmu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoTaishoHaigushaUmu.Location = New System.Drawing.Point(11, 128)
        Me.txtKojoTaishoHaigushaUmu.Name = "txtKojoTaishoHaigushaUmu"
        Me.txtKojoTaishoHaigushaUmu.ReadOnly = True
        Me.txtKojoTaishoHaigushaUmu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoTaishoHaigushaUmu.Size = New System.Drawing.Size(100, 20)
        Me.txtKojoTaishoHaigushaUmu.TabIndex = 8
        Me.txtKojoTaishoHaigushaUmu.TabStop = False
        Me.txtKojoTaishoHaigushaUmu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtKojoTaishoHaigushaUmu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'lblGensenChoshuZeiUchi
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblGensenChoshuZeiUchi.Appearance = Appearance24
        Me.lblGensenChoshuZeiUchi.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenChoshuZeiUchi.JustifyFull = True
        Me.lblGensenChoshuZeiUchi.Location = New System.Drawing.Point(722, 4)
        Me.lblGensenChoshuZeiUchi.Name = "lblGensenChoshuZeiUchi"
        Me.lblGensenChoshuZeiUchi.Size = New System.Drawing.Size(160, 20)
        Me.lblGensenChoshuZeiUchi.TabIndex = 505
        Me.lblGensenChoshuZeiUchi.Text = "源泉徴収税額"
        '
        'lblShotokuKojoTotal
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblShotokuKojoTotal.Appearance = Appearance15
        Me.lblShotokuKojoTotal.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShotokuKojoTotal.JustifyFull = True
        Me.lblShotokuKojoTotal.Location = New System.Drawing.Point(518, 4)
        Me.lblShotokuKojoTotal.Name = "lblShotokuKojoTotal"
        Me.lblShotokuKojoTotal.Size = New System.Drawing.Size(180, 20)
        Me.lblShotokuKojoTotal.TabIndex = 505
        Me.lblShotokuKojoTotal.Text = "所得控除の額の合計額"
        '
        'lblShotokuKojogoKingaku
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblShotokuKojogoKingaku.Appearance = Appearance16
        Me.lblShotokuKojogoKingaku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShotokuKojogoKingaku.JustifyFull = True
        Me.lblShotokuKojogoKingaku.Location = New System.Drawing.Point(329, 4)
        Me.lblShotokuKojogoKingaku.Name = "lblShotokuKojogoKingaku"
        Me.lblShotokuKojogoKingaku.Size = New System.Drawing.Size(172, 20)
        Me.lblShotokuKojogoKingaku.TabIndex = 505
        Me.lblShotokuKojogoKingaku.Text = "給与所得控除後の金額"
        '
        'lblShiharaiKingaku
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblShiharaiKingaku.Appearance = Appearance18
        Me.lblShiharaiKingaku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiharaiKingaku.JustifyFull = True
        Me.lblShiharaiKingaku.Location = New System.Drawing.Point(149, 4)
        Me.lblShiharaiKingaku.Name = "lblShiharaiKingaku"
        Me.lblShiharaiKingaku.Size = New System.Drawing.Size(160, 20)
        Me.lblShiharaiKingaku.TabIndex = 505
        Me.lblShiharaiKingaku.Text = "支払金額"
        '
        'lblShubetsu
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShubetsu.Appearance = Appearance13
        Me.lblShubetsu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShubetsu.JustifyFull = True
        Me.lblShubetsu.Location = New System.Drawing.Point(5, 4)
        Me.lblShubetsu.Name = "lblShubetsu"
        Me.lblShubetsu.Size = New System.Drawing.Size(132, 20)
        Me.lblShubetsu.TabIndex = 505
        Me.lblShubetsu.Text = "種別"
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine2.Location = New System.Drawing.Point(0, 0)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine2.TabIndex = 543
        Me.JalnorexLine2.TabStop = False
        '
        'JalnorexLine21
        '
        Me.JalnorexLine21.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.JalnorexLine21.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine21.Location = New System.Drawing.Point(406, 122)
        Me.JalnorexLine21.Name = "JalnorexLine21"
        Me.JalnorexLine21.Size = New System.Drawing.Size(1, 32)
        Me.JalnorexLine21.TabIndex = 576
        Me.JalnorexLine21.TabStop = False
        '
        'JalnorexLine27
        '
        Me.JalnorexLine27.LineStyle = System.Drawing.Drawing2D.DashStyle.Dot
        Me.JalnorexLine27.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine27.Location = New System.Drawing.Point(714, 122)
        Me.JalnorexLine27.Name = "JalnorexLine27"
        Me.JalnorexLine27.Size = New System.Drawing.Size(1, 32)
        Me.JalnorexLine27.TabIndex = 582
        Me.JalnorexLine27.TabStop = False
        '
        'lblJutakuKariireKinTokubetsuKojoKanogaku
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Appearance = Appearance17
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.JustifyFull = True
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Location = New System.Drawing.Point(724, 234)
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Name = "lblJutakuKariireKinTokubetsuKojoKanogaku"
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Size = New System.Drawing.Size(172, 20)
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.TabIndex = 608
        Me.lblJutakuKariireKinTokubetsuKojoKanogaku.Text = "住宅借入金等特別控除可能額"
        '
        'lblShotokuYoken
        '
        Appearance22.ForeColor = System.Drawing.Color.Red
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblShotokuYoken.Appearance = Appearance22
        Me.lblShotokuYoken.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShotokuYoken.Location = New System.Drawing.Point(646, 42)
        Me.lblShotokuYoken.Name = "lblShotokuYoken"
        Me.lblShotokuYoken.Size = New System.Drawing.Size(362, 24)
        Me.lblShotokuYoken.TabIndex = 505
        '
        'frmNkyGensenInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblShotokuYoken)
        Me.Controls.Add(Me.pnlMain)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyGensenInput"
        Me.Text = "給与所得の源泉徴収票入力"
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.pnlMain, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblShotokuYoken, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        CType(Me.txtHaiTokubetsuKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaigaishaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShiboTaishokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForeignKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuChokiSongaiHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKokuminNenkinHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHaiGokeiShotoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJutakuKariireKinNenmatsuZandaka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJutakuKariireKinTokuteiKbn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJutakuKariireKinTokubetsuKojoKbn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJutakuKariireKinNenmatsuZandaka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJutakuKariireKinTokuteiKbn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJutakuKariireKinTokubetsuKojoKbn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojinNenkinHokenryoOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojinNenkinHokenryoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKaigoIryoHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeimeiHokenryoOld, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeimeiHokenryoNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojoKanogaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakaiHokenryoUchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJutakuKariireKinTokubetsuKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJishinHokenKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeimeiHokenKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakaiHokenryo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGensenChoshuZei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGensenChoshuZeiUchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShotokuKojoTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShotokuKojogoKingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShiharaiKingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShiharaiKingakuUchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShubetsuUnder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShubetsuOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHiKyojushaSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNenshoSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoOtherSuJu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShogaiOtherSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShogaiTokubetsuSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShogaiTokubetsuSuUchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoOtherSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoRojinSuJu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoRojinSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoRojinSuUchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoTokuteiSuJu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoTokuteiSu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojoTaishoHaigushaUmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'txtKojoName34
        Me.txtKojoName34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName34.Location = New System.Drawing.Point(861, 96)
        Me.txtKojoName34.MaxLength = 10
        Me.txtKojoName34.Name = "txtKojoName34"
        Me.txtKojoName34.ReadOnly = True
        Me.txtKojoName34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName34.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName34.TabIndex = 341
        Me.txtKojoName34.TabStop = False
        Me.txtKojoName34.Text = "控除総計"
        Me.txtKojoName34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName33
        '
        Me.txtKojoName33.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName33.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName33.Location = New System.Drawing.Point(788, 96)
        Me.txtKojoName33.MaxLength = 10
        Me.txtKojoName33.Name = "txtKojoName33"
        Me.txtKojoName33.ReadOnly = True
        Me.txtKojoName33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName33.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName33.TabIndex = 331
        Me.txtKojoName33.TabStop = False
        Me.txtKojoName33.Text = "調整"
        Me.txtKojoName33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName32
        '
        Me.txtKojoName32.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName32.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName32.Location = New System.Drawing.Point(715, 96)
        Me.txtKojoName32.MaxLength = 10
        Me.txtKojoName32.Name = "txtKojoName32"
        Me.txtKojoName32.ReadOnly = True
        Me.txtKojoName32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName32.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName32.TabIndex = 321
        Me.txtKojoName32.TabStop = False
        Me.txtKojoName32.Text = "控除合計"
        Me.txtKojoName32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName29
        '
        Me.txtKojoName29.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName29.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName29.Location = New System.Drawing.Point(496, 96)
        Me.txtKojoName29.MaxLength = 10
        Me.txtKojoName29.Name = "txtKojoName29"
        Me.txtKojoName29.ReadOnly = True
        Me.txtKojoName29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName29.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName29.TabIndex = 291
        Me.txtKojoName29.TabStop = False
        Me.txtKojoName29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName28
        '
        Me.txtKojoName28.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName28.Location = New System.Drawing.Point(423, 96)
        Me.txtKojoName28.MaxLength = 10
        Me.txtKojoName28.Name = "txtKojoName28"
        Me.txtKojoName28.ReadOnly = True
        Me.txtKojoName28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName28.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName28.TabIndex = 281
        Me.txtKojoName28.TabStop = False
        Me.txtKojoName28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode27
        '
        Me.txtKojocode27.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode27.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode27.Format = "9#"
        Me.txtKojocode27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode27.IsAddToZero = True
        Me.txtKojocode27.Location = New System.Drawing.Point(350, 115)
        Me.txtKojocode27.MaxLength = 11
        Me.txtKojocode27.Name = "txtKojocode27"
        Me.txtKojocode27.ReadOnly = True
        Me.txtKojocode27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode27.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode27.TabIndex = 272
        Me.txtKojocode27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode26
        '
        Me.txtKojocode26.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode26.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode26.Format = "9#"
        Me.txtKojocode26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode26.IsAddToZero = True
        Me.txtKojocode26.Location = New System.Drawing.Point(277, 115)
        Me.txtKojocode26.MaxLength = 11
        Me.txtKojocode26.Name = "txtKojocode26"
        Me.txtKojocode26.ReadOnly = True
        Me.txtKojocode26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode26.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode26.TabIndex = 262
        Me.txtKojocode26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode25
        '
        Me.txtKojoCode25.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode25.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode25.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode25.Format = "9#"
        Me.txtKojoCode25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode25.IsAddToZero = True
        Me.txtKojoCode25.Location = New System.Drawing.Point(204, 115)
        Me.txtKojoCode25.MaxLength = 11
        Me.txtKojoCode25.Name = "txtKojoCode25"
        Me.txtKojoCode25.ReadOnly = True
        Me.txtKojoCode25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode25.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode25.TabIndex = 252
        Me.txtKojoCode25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode24
        '
        Me.txtKojocode24.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode24.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode24.Format = "9#"
        Me.txtKojocode24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode24.IsAddToZero = True
        Me.txtKojocode24.Location = New System.Drawing.Point(131, 115)
        Me.txtKojocode24.MaxLength = 11
        Me.txtKojocode24.Name = "txtKojocode24"
        Me.txtKojocode24.ReadOnly = True
        Me.txtKojocode24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode24.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode24.TabIndex = 242
        Me.txtKojocode24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode23
        '
        Me.txtKojocode23.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode23.Format = "9#"
        Me.txtKojocode23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode23.IsAddToZero = True
        Me.txtKojocode23.Location = New System.Drawing.Point(58, 115)
        Me.txtKojocode23.MaxLength = 11
        Me.txtKojocode23.Name = "txtKojocode23"
        Me.txtKojocode23.ReadOnly = True
        Me.txtKojocode23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode23.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode23.TabIndex = 232
        Me.txtKojocode23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode22
        '
        Me.txtKojocode22.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode22.Format = "9#"
        Me.txtKojocode22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode22.IsAddToZero = True
        Me.txtKojocode22.Location = New System.Drawing.Point(861, 71)
        Me.txtKojocode22.MaxLength = 11
        Me.txtKojocode22.Name = "txtKojocode22"
        Me.txtKojocode22.ReadOnly = True
        Me.txtKojocode22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode22.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode22.TabIndex = 222
        Me.txtKojocode22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName27
        '
        Me.txtKojoName27.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName27.Location = New System.Drawing.Point(350, 96)
        Me.txtKojoName27.MaxLength = 10
        Me.txtKojoName27.Name = "txtKojoName27"
        Me.txtKojoName27.ReadOnly = True
        Me.txtKojoName27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName27.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName27.TabIndex = 271
        Me.txtKojoName27.TabStop = False
        Me.txtKojoName27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName26
        '
        Me.txtKojoName26.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName26.Location = New System.Drawing.Point(277, 96)
        Me.txtKojoName26.MaxLength = 10
        Me.txtKojoName26.Name = "txtKojoName26"
        Me.txtKojoName26.ReadOnly = True
        Me.txtKojoName26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName26.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName26.TabIndex = 261
        Me.txtKojoName26.TabStop = False
        Me.txtKojoName26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName25
        '
        Me.txtKojoName25.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName25.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName25.Location = New System.Drawing.Point(204, 96)
        Me.txtKojoName25.MaxLength = 10
        Me.txtKojoName25.Name = "txtKojoName25"
        Me.txtKojoName25.ReadOnly = True
        Me.txtKojoName25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName25.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName25.TabIndex = 251
        Me.txtKojoName25.TabStop = False
        Me.txtKojoName25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName24
        '
        Me.txtKojoName24.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName24.Location = New System.Drawing.Point(131, 96)
        Me.txtKojoName24.MaxLength = 10
        Me.txtKojoName24.Name = "txtKojoName24"
        Me.txtKojoName24.ReadOnly = True
        Me.txtKojoName24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName24.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName24.TabIndex = 241
        Me.txtKojoName24.TabStop = False
        Me.txtKojoName24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName23
        '
        Me.txtKojoName23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName23.Location = New System.Drawing.Point(58, 96)
        Me.txtKojoName23.MaxLength = 10
        Me.txtKojoName23.Name = "txtKojoName23"
        Me.txtKojoName23.ReadOnly = True
        Me.txtKojoName23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName23.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName23.TabIndex = 231
        Me.txtKojoName23.TabStop = False
        Me.txtKojoName23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName22
        '
        Me.txtKojoName22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName22.Location = New System.Drawing.Point(861, 52)
        Me.txtKojoName22.MaxLength = 10
        Me.txtKojoName22.Name = "txtKojoName22"
        Me.txtKojoName22.ReadOnly = True
        Me.txtKojoName22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName22.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName22.TabIndex = 221
        Me.txtKojoName22.TabStop = False
        Me.txtKojoName22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode11
        '
        Me.txtKojoCode11.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode11.Format = "9#"
        Me.txtKojoCode11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode11.IsAddToZero = True
        Me.txtKojoCode11.Location = New System.Drawing.Point(58, 71)
        Me.txtKojoCode11.MaxLength = 11
        Me.txtKojoCode11.Name = "txtKojoCode11"
        Me.txtKojoCode11.ReadOnly = True
        Me.txtKojoCode11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode11.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode11.TabIndex = 112
        Me.txtKojoCode11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode12
        '
        Me.txtKojoCode12.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode12.Format = "9#"
        Me.txtKojoCode12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode12.IsAddToZero = True
        Me.txtKojoCode12.Location = New System.Drawing.Point(131, 71)
        Me.txtKojoCode12.MaxLength = 11
        Me.txtKojoCode12.Name = "txtKojoCode12"
        Me.txtKojoCode12.ReadOnly = True
        Me.txtKojoCode12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode12.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode12.TabIndex = 122
        Me.txtKojoCode12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode13
        '
        Me.txtKojocode13.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode13.Format = "9#"
        Me.txtKojocode13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode13.IsAddToZero = True
        Me.txtKojocode13.Location = New System.Drawing.Point(204, 71)
        Me.txtKojocode13.MaxLength = 11
        Me.txtKojocode13.Name = "txtKojocode13"
        Me.txtKojocode13.ReadOnly = True
        Me.txtKojocode13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode13.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode13.TabIndex = 132
        Me.txtKojocode13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode14
        '
        Me.txtKojocode14.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode14.Format = "9#"
        Me.txtKojocode14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode14.IsAddToZero = True
        Me.txtKojocode14.Location = New System.Drawing.Point(277, 71)
        Me.txtKojocode14.MaxLength = 11
        Me.txtKojocode14.Name = "txtKojocode14"
        Me.txtKojocode14.ReadOnly = True
        Me.txtKojocode14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode14.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode14.TabIndex = 142
        Me.txtKojocode14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode15
        '
        Me.txtKojocode15.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode15.Format = "9#"
        Me.txtKojocode15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode15.IsAddToZero = True
        Me.txtKojocode15.Location = New System.Drawing.Point(350, 71)
        Me.txtKojocode15.MaxLength = 11
        Me.txtKojocode15.Name = "txtKojocode15"
        Me.txtKojocode15.ReadOnly = True
        Me.txtKojocode15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode15.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode15.TabIndex = 152
        Me.txtKojocode15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode16
        '
        Me.txtKojoCode16.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode16.Format = "9#"
        Me.txtKojoCode16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode16.IsAddToZero = True
        Me.txtKojoCode16.Location = New System.Drawing.Point(423, 71)
        Me.txtKojoCode16.MaxLength = 11
        Me.txtKojoCode16.Name = "txtKojoCode16"
        Me.txtKojoCode16.ReadOnly = True
        Me.txtKojoCode16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode16.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode16.TabIndex = 162
        Me.txtKojoCode16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode17
        '
        Me.txtKojoCode17.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode17.Format = "9#"
        Me.txtKojoCode17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode17.IsAddToZero = True
        Me.txtKojoCode17.Location = New System.Drawing.Point(496, 71)
        Me.txtKojoCode17.MaxLength = 11
        Me.txtKojoCode17.Name = "txtKojoCode17"
        Me.txtKojoCode17.ReadOnly = True
        Me.txtKojoCode17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode17.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode17.TabIndex = 172
        Me.txtKojoCode17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode18
        '
        Me.txtKojocode18.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode18.Format = "9#"
        Me.txtKojocode18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode18.IsAddToZero = True
        Me.txtKojocode18.Location = New System.Drawing.Point(569, 71)
        Me.txtKojocode18.MaxLength = 11
        Me.txtKojocode18.Name = "txtKojocode18"
        Me.txtKojocode18.ReadOnly = True
        Me.txtKojocode18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode18.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode18.TabIndex = 182
        Me.txtKojocode18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode19
        '
        Me.txtKojocode19.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode19.Format = "9#"
        Me.txtKojocode19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode19.IsAddToZero = True
        Me.txtKojocode19.Location = New System.Drawing.Point(642, 71)
        Me.txtKojocode19.MaxLength = 11
        Me.txtKojocode19.Name = "txtKojocode19"
        Me.txtKojocode19.ReadOnly = True
        Me.txtKojocode19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode19.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode19.TabIndex = 192
        Me.txtKojocode19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode20
        '
        Me.txtKojoCode20.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode20.Format = "9#"
        Me.txtKojoCode20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode20.IsAddToZero = True
        Me.txtKojoCode20.Location = New System.Drawing.Point(715, 71)
        Me.txtKojoCode20.MaxLength = 11
        Me.txtKojoCode20.Name = "txtKojoCode20"
        Me.txtKojoCode20.ReadOnly = True
        Me.txtKojoCode20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode20.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode20.TabIndex = 202
        Me.txtKojoCode20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojoCode20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode21
        '
        Me.txtKojocode21.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode21.Format = "9#"
        Me.txtKojocode21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode21.IsAddToZero = True
        Me.txtKojocode21.Location = New System.Drawing.Point(788, 71)
        Me.txtKojocode21.MaxLength = 11
        Me.txtKojocode21.Name = "txtKojocode21"
        Me.txtKojocode21.ReadOnly = True
        Me.txtKojocode21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode21.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode21.TabIndex = 212
        Me.txtKojocode21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode30
        '
        Me.txtKojocode30.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojocode30.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode30.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode30.Format = "9#"
        Me.txtKojocode30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode30.IsAddToZero = True
        Me.txtKojocode30.Location = New System.Drawing.Point(569, 115)
        Me.txtKojocode30.MaxLength = 11
        Me.txtKojocode30.Name = "txtKojocode30"
        Me.txtKojocode30.ReadOnly = True
        Me.txtKojocode30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode30.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode30.TabIndex = 302
        Me.txtKojocode30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojocode30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName30
        '
        Me.txtKojoName30.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName30.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName30.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub
End Class

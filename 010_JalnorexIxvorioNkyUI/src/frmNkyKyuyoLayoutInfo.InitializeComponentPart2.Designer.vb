Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    '* 注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    '* Windows フォーム デザイナを使用して変更できます。  
    '* コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'txtKintai06
        '
        Me.txtKintai06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai06.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai06.TabIndex = 16
        Me.txtKintai06.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai05
        '
        Me.cboKintai05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai05.Location = New System.Drawing.Point(300, 24)
        Me.cboKintai05.MaxDropDownItems = 28
        Me.cboKintai05.Name = "cboKintai05"
        Me.cboKintai05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai05.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai05.TabIndex = 15
        Me.cboKintai05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai05.Value = ""
        '
        'txtKintai05
        '
        Me.txtKintai05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai05.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai05.Location = New System.Drawing.Point(300, 4)
        Me.txtKintai05.MaxLength = 10
        Me.txtKintai05.Name = "txtKintai05"
        Me.txtKintai05.ReadOnly = True
        Me.txtKintai05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai05.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai05.TabIndex = 14
        Me.txtKintai05.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai04
        '
        Me.cboKintai04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai04.Location = New System.Drawing.Point(235, 24)
        Me.cboKintai04.MaxDropDownItems = 28
        Me.cboKintai04.Name = "cboKintai04"
        Me.cboKintai04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai04.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai04.TabIndex = 13
        Me.cboKintai04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai04.Value = ""
        '
        'txtKintai04
        '
        Me.txtKintai04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai04.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai04.Location = New System.Drawing.Point(235, 4)
        Me.txtKintai04.MaxLength = 10
        Me.txtKintai04.Name = "txtKintai04"
        Me.txtKintai04.ReadOnly = True
        Me.txtKintai04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai04.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai04.TabIndex = 12
        Me.txtKintai04.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai03
        '
        Me.cboKintai03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai03.Location = New System.Drawing.Point(170, 24)
        Me.cboKintai03.MaxDropDownItems = 28
        Me.cboKintai03.Name = "cboKintai03"
        Me.cboKintai03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai03.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai03.TabIndex = 11
        Me.cboKintai03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai03.Value = ""
        '
        'txtKintai03
        '
        Me.txtKintai03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai03.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai03.Location = New System.Drawing.Point(170, 4)
        Me.txtKintai03.MaxLength = 10
        Me.txtKintai03.Name = "txtKintai03"
        Me.txtKintai03.ReadOnly = True
        Me.txtKintai03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai03.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai03.TabIndex = 10
        Me.txtKintai03.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai02
        '
        Me.cboKintai02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai02.Location = New System.Drawing.Point(105, 24)
        Me.cboKintai02.MaxDropDownItems = 28
        Me.cboKintai02.Name = "cboKintai02"
        Me.cboKintai02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai02.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai02.TabIndex = 9
        Me.cboKintai02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai02.Value = ""
        '
        'txtKintai02
        '
        Me.txtKintai02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai02.Location = New System.Drawing.Point(105, 4)
        Me.txtKintai02.MaxLength = 10
        Me.txtKintai02.Name = "txtKintai02"
        Me.txtKintai02.ReadOnly = True
        Me.txtKintai02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai02.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai02.TabIndex = 8
        Me.txtKintai02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai10
        '
        Me.cboKintai10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai10.Location = New System.Drawing.Point(625, 24)
        Me.cboKintai10.MaxDropDownItems = 28
        Me.cboKintai10.Name = "cboKintai10"
        Me.cboKintai10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai10.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai10.TabIndex = 25
        Me.cboKintai10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai10.Value = ""
        '
        'txtKintai10
        '
        Me.txtKintai10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai10.Location = New System.Drawing.Point(625, 4)
        Me.txtKintai10.MaxLength = 10
        Me.txtKintai10.Name = "txtKintai10"
        Me.txtKintai10.ReadOnly = True
        Me.txtKintai10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai10.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai10.TabIndex = 24
        Me.txtKintai10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai11
        '
        Me.cboKintai11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai11.Location = New System.Drawing.Point(690, 24)
        Me.cboKintai11.MaxDropDownItems = 28
        Me.cboKintai11.Name = "cboKintai11"
        Me.cboKintai11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai11.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai11.TabIndex = 27
        Me.cboKintai11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai11.Value = ""
        '
        'txtKintai11
        '
        Me.txtKintai11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai11.Location = New System.Drawing.Point(690, 4)
        Me.txtKintai11.MaxLength = 10
        Me.txtKintai11.Name = "txtKintai11"
        Me.txtKintai11.ReadOnly = True
        Me.txtKintai11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai11.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai11.TabIndex = 26
        Me.txtKintai11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai12
        '
        Me.cboKintai12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai12.Location = New System.Drawing.Point(755, 24)
        Me.cboKintai12.MaxDropDownItems = 28
        Me.cboKintai12.Name = "cboKintai12"
        Me.cboKintai12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai12.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai12.TabIndex = 29
        Me.cboKintai12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai12.Value = ""
        '
        'txtKintai12
        '
        Me.txtKintai12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai12.Location = New System.Drawing.Point(755, 4)
        Me.txtKintai12.MaxLength = 10
        Me.txtKintai12.Name = "txtKintai12"
        Me.txtKintai12.ReadOnly = True
        Me.txtKintai12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai12.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai12.TabIndex = 28
        Me.txtKintai12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai22
        '
        Me.cboKintai22.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai22.Location = New System.Drawing.Point(625, 72)
        Me.cboKintai22.MaxDropDownItems = 25
        Me.cboKintai22.Name = "cboKintai22"
        Me.cboKintai22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai22.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai22.TabIndex = 49
        Me.cboKintai22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai22.Value = ""
        '
        'txtKintai22
        '
        Me.txtKintai22.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai22.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai22.Location = New System.Drawing.Point(625, 52)
        Me.txtKintai22.MaxLength = 10
        Me.txtKintai22.Name = "txtKintai22"
        Me.txtKintai22.ReadOnly = True
        Me.txtKintai22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai22.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai22.TabIndex = 48
        Me.txtKintai22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai23
        '
        Me.cboKintai23.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai23.Location = New System.Drawing.Point(690, 72)
        Me.cboKintai23.MaxDropDownItems = 25
        Me.cboKintai23.Name = "cboKintai23"
        Me.cboKintai23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai23.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai23.TabIndex = 51
        Me.cboKintai23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai23.Value = ""
        '
        'txtKintai23
        '
        Me.txtKintai23.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai23.Location = New System.Drawing.Point(690, 52)
        Me.txtKintai23.MaxLength = 10
        Me.txtKintai23.Name = "txtKintai23"
        Me.txtKintai23.ReadOnly = True
        Me.txtKintai23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai23.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai23.TabIndex = 50
        Me.txtKintai23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai24
        '
        Me.cboKintai24.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai24.Location = New System.Drawing.Point(755, 72)
        Me.cboKintai24.MaxDropDownItems = 25
        Me.cboKintai24.Name = "cboKintai24"
        Me.cboKintai24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai24.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai24.TabIndex = 53
        Me.cboKintai24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai24.Value = ""
        '
        'txtKintai24
        '
        Me.txtKintai24.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai24.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai24.Location = New System.Drawing.Point(755, 52)
        Me.txtKintai24.MaxLength = 10
        Me.txtKintai24.Name = "txtKintai24"
        Me.txtKintai24.ReadOnly = True
        Me.txtKintai24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai24.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai24.TabIndex = 52
        Me.txtKintai24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai14
        '
        Me.cboKintai14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai14.Location = New System.Drawing.Point(105, 72)
        Me.cboKintai14.MaxDropDownItems = 25
        Me.cboKintai14.Name = "cboKintai14"
        Me.cboKintai14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai14.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai14.TabIndex = 33
        Me.cboKintai14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai14.Value = ""
        '
        'txtKintai14
        '
        Me.txtKintai14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai14.Location = New System.Drawing.Point(105, 52)
        Me.txtKintai14.MaxLength = 10
        Me.txtKintai14.Name = "txtKintai14"
        Me.txtKintai14.ReadOnly = True
        Me.txtKintai14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai14.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai14.TabIndex = 32
        Me.txtKintai14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai15
        '
        Me.cboKintai15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai15.Location = New System.Drawing.Point(170, 72)
        Me.cboKintai15.MaxDropDownItems = 25
        Me.cboKintai15.Name = "cboKintai15"
        Me.cboKintai15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai15.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai15.TabIndex = 35
        Me.cboKintai15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai15.Value = ""
        '
        'txtKintai15
        '
        Me.txtKintai15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai15.Location = New System.Drawing.Point(170, 52)
        Me.txtKintai15.MaxLength = 10
        Me.txtKintai15.Name = "txtKintai15"
        Me.txtKintai15.ReadOnly = True
        Me.txtKintai15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai15.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai15.TabIndex = 34
        Me.txtKintai15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai16
        '
        Me.cboKintai16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai16.Location = New System.Drawing.Point(235, 72)
        Me.cboKintai16.MaxDropDownItems = 25
        Me.cboKintai16.Name = "cboKintai16"
        Me.cboKintai16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai16.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai16.TabIndex = 37
        Me.cboKintai16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai16.Value = ""
        '
        'txtKintai16
        '
        Me.txtKintai16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai16.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai16.Location = New System.Drawing.Point(235, 52)
        Me.txtKintai16.MaxLength = 10
        Me.txtKintai16.Name = "txtKintai16"
        Me.txtKintai16.ReadOnly = True
        Me.txtKintai16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai16.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai16.TabIndex = 36
        Me.txtKintai16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai17
        '
        Me.cboKintai17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai17.Location = New System.Drawing.Point(300, 72)
        Me.cboKintai17.MaxDropDownItems = 25
        Me.cboKintai17.Name = "cboKintai17"
        Me.cboKintai17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai17.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai17.TabIndex = 39
        Me.cboKintai17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai17.Value = ""
        '
        'txtKintai17
        '
        Me.txtKintai17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai17.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai17.Location = New System.Drawing.Point(300, 52)
        Me.txtKintai17.MaxLength = 10
        Me.txtKintai17.Name = "txtKintai17"
        Me.txtKintai17.ReadOnly = True
        Me.txtKintai17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai17.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai17.TabIndex = 38
        Me.txtKintai17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai18
        '
        Me.cboKintai18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.cboKintai18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai18.Location = New System.Drawing.Point(365, 72)
        Me.cboKintai18.MaxDropDownItems = 25
        Me.cboKintai18.Name = "cboKintai18"
        Me.cboKintai18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboKintai18.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai18.TabIndex = 41
        Me.cboKintai18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai18.Value = ""
        '
        'txtKintai18
        '
        Me.txtKintai18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Block
        Me.txtKintai18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Default, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai18.Location = New System.Drawing.Point(365, 52)
        Me.txtKintai18.MaxLength = 10
        Me.txtKintai18.Name = "txtKintai18"
        Me.txtKintai18.ReadOnly = True
        Me.txtKintai18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.GoPrevControl, GrapeCity.Win.Input.KeyActions)})
        Me.txtKintai18.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai18.TabIndex = 40
        Me.txtKintai18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
    End Sub

End Class

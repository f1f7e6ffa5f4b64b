Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    '*メソッド名が重複する場合、エラーとなるため、一意となるようにメソッド名を指定すること
    '*例:InitializeComponentPart2(),InitializeComponentPart3()...
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '-
        'cboKintai25
        '-
        Me.cboKintai25.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboKintai25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai25.Location = New System.Drawing.Point(40, 120)
        Me.cboKintai25.MaxDropDownItems = 22
        Me.cboKintai25.Name = "cboKintai25"
        Me.cboKintai25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai25.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai25.TabIndex = 55
        Me.cboKintai25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKintai25.Value = ""
        '-
        'txtKintai25
        '-
        Me.txtKintai25.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtKintai25.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai25.Location = New System.Drawing.Point(40, 100)
        Me.txtKintai25.MaxLength = 10
        Me.txtKintai25.Name = "txtKintai25"
        Me.txtKintai25.ReadOnly = True
        Me.txtKintai25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai25.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai25.TabIndex = 54
        Me.txtKintai25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu22
        '-
        Me.cboShikyu22.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu22.Location = New System.Drawing.Point(625, 70)
        Me.cboShikyu22.MaxDropDownItems = 15
        Me.cboShikyu22.Name = "cboShikyu22"
        Me.cboShikyu22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu22.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu22.TabIndex = 122
        Me.cboShikyu22.Value = ""
        '-
        'txtShikyu22
        '-
        Me.txtShikyu22.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu22.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu22.Location = New System.Drawing.Point(625, 50)
        Me.txtShikyu22.MaxLength = 10
        Me.txtShikyu22.Name = "txtShikyu22"
        Me.txtShikyu22.ReadOnly = True
        Me.txtShikyu22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu22.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu22.TabIndex = 121
        Me.txtShikyu22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu23
        '-
        Me.cboShikyu23.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu23.Location = New System.Drawing.Point(690, 70)
        Me.cboShikyu23.MaxDropDownItems = 15
        Me.cboShikyu23.Name = "cboShikyu23"
        Me.cboShikyu23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu23.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu23.TabIndex = 124
        Me.cboShikyu23.Value = ""
        '-
        'txtShikyu23
        '-
        Me.txtShikyu23.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu23.Location = New System.Drawing.Point(690, 50)
        Me.txtShikyu23.MaxLength = 10
        Me.txtShikyu23.Name = "txtShikyu23"
        Me.txtShikyu23.ReadOnly = True
        Me.txtShikyu23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu23.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu23.TabIndex = 123
        Me.txtShikyu23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu24
        '-
        Me.cboShikyu24.BackColor = System.Drawing.SystemColors.Control
        Me.cboShikyu24.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu24.Enabled = False
        Me.cboShikyu24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu24.Location = New System.Drawing.Point(755, 70)
        Me.cboShikyu24.MaxDropDownItems = 15
        Me.cboShikyu24.Name = "cboShikyu24"
        Me.cboShikyu24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu24.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu24.TabIndex = 126
        Me.cboShikyu24.TabStop = False
        Me.cboShikyu24.Value = ""
        '-
        'txtShikyu24
        '-
        Me.txtShikyu24.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu24.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu24.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu24.Location = New System.Drawing.Point(755, 50)
        Me.txtShikyu24.MaxLength = 10
        Me.txtShikyu24.Name = "txtShikyu24"
        Me.txtShikyu24.ReadOnly = True
        Me.txtShikyu24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu24.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu24.TabIndex = 125
        Me.txtShikyu24.Text = "総支給"
        Me.txtShikyu24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu14
        '-
        Me.cboShikyu14.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu14.Location = New System.Drawing.Point(105, 70)
        Me.cboShikyu14.MaxDropDownItems = 15
        Me.cboShikyu14.Name = "cboShikyu14"
        Me.cboShikyu14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu14.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu14.TabIndex = 106
        Me.cboShikyu14.Value = ""
        '-
        'txtShikyu14
        '-
        Me.txtShikyu14.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu14.Location = New System.Drawing.Point(105, 50)
        Me.txtShikyu14.MaxLength = 10
        Me.txtShikyu14.Name = "txtShikyu14"
        Me.txtShikyu14.ReadOnly = True
        Me.txtShikyu14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu14.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu14.TabIndex = 105
        Me.txtShikyu14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu15
        '-
        Me.cboShikyu15.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu15.Location = New System.Drawing.Point(170, 70)
        Me.cboShikyu15.MaxDropDownItems = 15
        Me.cboShikyu15.Name = "cboShikyu15"
        Me.cboShikyu15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu15.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu15.TabIndex = 108
        Me.cboShikyu15.Value = ""
        '-
        'txtShikyu15
        '-
        Me.txtShikyu15.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu15.Location = New System.Drawing.Point(170, 50)
        Me.txtShikyu15.MaxLength = 10
        Me.txtShikyu15.Name = "txtShikyu15"
        Me.txtShikyu15.ReadOnly = True
        Me.txtShikyu15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu15.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu15.TabIndex = 107
        Me.txtShikyu15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu16
        '-
        Me.cboShikyu16.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu16.Location = New System.Drawing.Point(235, 70)
        Me.cboShikyu16.MaxDropDownItems = 15
        Me.cboShikyu16.Name = "cboShikyu16"
        Me.cboShikyu16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu16.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu16.TabIndex = 110
        Me.cboShikyu16.Value = ""
        '-
        'txtShikyu16
        '-
        Me.txtShikyu16.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu16.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu16.Location = New System.Drawing.Point(235, 50)
        Me.txtShikyu16.MaxLength = 10
        Me.txtShikyu16.Name = "txtShikyu16"
        Me.txtShikyu16.ReadOnly = True
        Me.txtShikyu16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu16.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu16.TabIndex = 109
        Me.txtShikyu16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu17
        '-
        Me.cboShikyu17.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu17.Location = New System.Drawing.Point(300, 70)
        Me.cboShikyu17.MaxDropDownItems = 15
        Me.cboShikyu17.Name = "cboShikyu17"
        Me.cboShikyu17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu17.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu17.TabIndex = 112
        Me.cboShikyu17.Value = ""
        '-
        'txtShikyu17
        '-
        Me.txtShikyu17.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu17.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu17.Location = New System.Drawing.Point(300, 50)
        Me.txtShikyu17.MaxLength = 10
        Me.txtShikyu17.Name = "txtShikyu17"
        Me.txtShikyu17.ReadOnly = True
        Me.txtShikyu17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu17.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu17.TabIndex = 111
        Me.txtShikyu17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu18
        '-
        Me.cboShikyu18.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu18.Location = New System.Drawing.Point(365, 70)
        Me.cboShikyu18.MaxDropDownItems = 15
        Me.cboShikyu18.Name = "cboShikyu18"
        Me.cboShikyu18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu18.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu18.TabIndex = 114
        Me.cboShikyu18.Value = ""
        '-
        'txtShikyu18
        '-
        Me.txtShikyu18.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu18.Location = New System.Drawing.Point(365, 50)
        Me.txtShikyu18.MaxLength = 10
        Me.txtShikyu18.Name = "txtShikyu18"
        Me.txtShikyu18.ReadOnly = True
        Me.txtShikyu18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu18.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu18.TabIndex = 113
        Me.txtShikyu18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu19
        '-
        Me.cboShikyu19.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu19.Location = New System.Drawing.Point(430, 70)
        Me.cboShikyu19.MaxDropDownItems = 15
        Me.cboShikyu19.Name = "cboShikyu19"
        Me.cboShikyu19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu19.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu19.TabIndex = 116
        Me.cboShikyu19.Value = ""
        '-
        'txtShikyu19
        '-
        Me.txtShikyu19.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu19.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu19.Location = New System.Drawing.Point(430, 50)
        Me.txtShikyu19.MaxLength = 10
        Me.txtShikyu19.Name = "txtShikyu19"
        Me.txtShikyu19.ReadOnly = True
        Me.txtShikyu19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu19.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu19.TabIndex = 115
        Me.txtShikyu19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu20
        '-
        Me.cboShikyu20.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu20.Location = New System.Drawing.Point(495, 70)
        Me.cboShikyu20.MaxDropDownItems = 15
        Me.cboShikyu20.Name = "cboShikyu20"
        Me.cboShikyu20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu20.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu20.TabIndex = 118
        Me.cboShikyu20.Value = ""
        '-
        'txtShikyu20
        '-
        Me.txtShikyu20.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu20.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu20.Location = New System.Drawing.Point(495, 50)
        Me.txtShikyu20.MaxLength = 10
        Me.txtShikyu20.Name = "txtShikyu20"
        Me.txtShikyu20.ReadOnly = True
        Me.txtShikyu20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu20.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu20.TabIndex = 117
        Me.txtShikyu20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu21
        '-
        Me.cboShikyu21.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu21.Location = New System.Drawing.Point(560, 70)
        Me.cboShikyu21.MaxDropDownItems = 15
        Me.cboShikyu21.Name = "cboShikyu21"
        Me.cboShikyu21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu21.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu21.TabIndex = 120
        Me.cboShikyu21.Value = ""
        '-
        'txtShikyu21
        '-
        Me.txtShikyu21.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu21.Location = New System.Drawing.Point(560, 50)
        Me.txtShikyu21.MaxLength = 10
        Me.txtShikyu21.Name = "txtShikyu21"
        Me.txtShikyu21.ReadOnly = True
        Me.txtShikyu21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu21.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu21.TabIndex = 119
        Me.txtShikyu21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu13
        '-
        Me.cboShikyu13.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu13.Location = New System.Drawing.Point(40, 70)
        Me.cboShikyu13.MaxDropDownItems = 15
        Me.cboShikyu13.Name = "cboShikyu13"
        Me.cboShikyu13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu13.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu13.TabIndex = 104
        Me.cboShikyu13.Value = ""
        '-
        'txtShikyu13
        '-
        Me.txtShikyu13.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu13.Location = New System.Drawing.Point(40, 50)
        Me.txtShikyu13.MaxLength = 10
        Me.txtShikyu13.Name = "txtShikyu13"
        Me.txtShikyu13.ReadOnly = True
        Me.txtShikyu13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu13.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu13.TabIndex = 103
        Me.txtShikyu13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu10
        '-
        Me.cboShikyu10.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu10.Location = New System.Drawing.Point(625, 24)
        Me.cboShikyu10.MaxDropDownItems = 18
        Me.cboShikyu10.Name = "cboShikyu10"
        Me.cboShikyu10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu10.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu10.TabIndex = 98
        Me.cboShikyu10.Value = ""
        '-
        'txtShikyu10
        '-
        Me.txtShikyu10.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu10.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu10.Location = New System.Drawing.Point(625, 4)
        Me.txtShikyu10.MaxLength = 10
        Me.txtShikyu10.Name = "txtShikyu10"
        Me.txtShikyu10.ReadOnly = True
        Me.txtShikyu10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu10.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu10.TabIndex = 97
        Me.txtShikyu10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu11
        '-
        Me.cboShikyu11.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu11.Location = New System.Drawing.Point(690, 24)
        Me.cboShikyu11.MaxDropDownItems = 18
        Me.cboShikyu11.Name = "cboShikyu11"
        Me.cboShikyu11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu11.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu11.TabIndex = 100
        Me.cboShikyu11.Value = ""
        '-
        'txtShikyu11
        '-
        Me.txtShikyu11.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.txtShikyu11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu11.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu11.Location = New System.Drawing.Point(690, 4)
        Me.txtShikyu11.MaxLength = 10
        Me.txtShikyu11.Name = "txtShikyu11"
        Me.txtShikyu11.ReadOnly = True
        Me.txtShikyu11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu11.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu11.TabIndex = 99
        Me.txtShikyu11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '-
        'cboShikyu12
        '-
        Me.cboShikyu12.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShikyu12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu12.Location = New System.Drawing.Point(755, 24)
        Me.cboShikyu12.MaxDropDownItems = 18
        Me.cboShikyu12.Name = "cboShikyu12"
        Me.cboShikyu12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu12.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu12.TabIndex = 102
        Me.cboShikyu12.Value = ""
    End Sub

End Class

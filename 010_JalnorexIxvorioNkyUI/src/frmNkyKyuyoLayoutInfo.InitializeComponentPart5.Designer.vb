Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'txtShikyu12
        '
        Me.txtShikyu12.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu12.Edit
        '
        Me.txtShikyu12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu12.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu12.Location = New System.Drawing.Point(755, 4)
        Me.txtShikyu12.MaxLength = 10
        Me.txtShikyu12.Name = "txtShikyu12"
        Me.txtShikyu12.ReadOnly = True
        Me.txtShikyu12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu12.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu12.TabIndex = 101
        Me.txtShikyu12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu02
        '
        Me.cboShikyu02.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu02.Combo
        '
        Me.cboShikyu02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu02.Location = New System.Drawing.Point(105, 24)
        Me.cboShikyu02.MaxDropDownItems = 18
        Me.cboShikyu02.Name = "cboShikyu02"
        Me.cboShikyu02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu02.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu02.TabIndex = 82
        Me.cboShikyu02.Value = ""
        '
        'txtShikyu02
        '
        Me.txtShikyu02.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu02.Edit
        '
        Me.txtShikyu02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu02.Location = New System.Drawing.Point(105, 4)
        Me.txtShikyu02.MaxLength = 10
        Me.txtShikyu02.Name = "txtShikyu02"
        Me.txtShikyu02.ReadOnly = True
        Me.txtShikyu02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu02.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu02.TabIndex = 81
        Me.txtShikyu02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu03
        '
        Me.cboShikyu03.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu03.Combo
        '
        Me.cboShikyu03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu03.Location = New System.Drawing.Point(170, 24)
        Me.cboShikyu03.MaxDropDownItems = 18
        Me.cboShikyu03.Name = "cboShikyu03"
        Me.cboShikyu03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu03.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu03.TabIndex = 84
        Me.cboShikyu03.Value = ""
        '
        'txtShikyu03
        '
        Me.txtShikyu03.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu03.Edit
        '
        Me.txtShikyu03.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu03.Location = New System.Drawing.Point(170, 4)
        Me.txtShikyu03.MaxLength = 10
        Me.txtShikyu03.Name = "txtShikyu03"
        Me.txtShikyu03.ReadOnly = True
        Me.txtShikyu03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu03.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu03.TabIndex = 83
        Me.txtShikyu03.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu04
        '
        Me.cboShikyu04.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu04.Combo
        '
        Me.cboShikyu04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu04.Location = New System.Drawing.Point(235, 24)
        Me.cboShikyu04.MaxDropDownItems = 18
        Me.cboShikyu04.Name = "cboShikyu04"
        Me.cboShikyu04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu04.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu04.TabIndex = 86
        Me.cboShikyu04.Value = ""
        '
        'txtShikyu04
        '
        Me.txtShikyu04.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu04.Edit
        '
        Me.txtShikyu04.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu04.Location = New System.Drawing.Point(235, 4)
        Me.txtShikyu04.MaxLength = 10
        Me.txtShikyu04.Name = "txtShikyu04"
        Me.txtShikyu04.ReadOnly = True
        Me.txtShikyu04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu04.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu04.TabIndex = 85
        Me.txtShikyu04.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu05
        '
        Me.cboShikyu05.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu05.Combo
        '
        Me.cboShikyu05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu05.Location = New System.Drawing.Point(300, 24)
        Me.cboShikyu05.MaxDropDownItems = 18
        Me.cboShikyu05.Name = "cboShikyu05"
        Me.cboShikyu05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu05.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu05.TabIndex = 88
        Me.cboShikyu05.Value = ""
        '
        'txtShikyu05
        '
        Me.txtShikyu05.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu05.Edit
        '
        Me.txtShikyu05.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu05.Location = New System.Drawing.Point(300, 4)
        Me.txtShikyu05.MaxLength = 10
        Me.txtShikyu05.Name = "txtShikyu05"
        Me.txtShikyu05.ReadOnly = True
        Me.txtShikyu05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu05.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu05.TabIndex = 87
        Me.txtShikyu05.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu06
        '
        Me.cboShikyu06.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu06.Combo
        '
        Me.cboShikyu06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu06.Location = New System.Drawing.Point(365, 24)
        Me.cboShikyu06.MaxDropDownItems = 18
        Me.cboShikyu06.Name = "cboShikyu06"
        Me.cboShikyu06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu06.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu06.TabIndex = 90
        Me.cboShikyu06.Value = ""
        '
        'txtShikyu06
        '
        Me.txtShikyu06.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu06.Edit
        '
        Me.txtShikyu06.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu06.Location = New System.Drawing.Point(365, 4)
        Me.txtShikyu06.MaxLength = 10
        Me.txtShikyu06.Name = "txtShikyu06"
        Me.txtShikyu06.ReadOnly = True
        Me.txtShikyu06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu06.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu06.TabIndex = 89
        Me.txtShikyu06.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu07
        '
        Me.cboShikyu07.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu07.Combo
        '
        Me.cboShikyu07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu07.Location = New System.Drawing.Point(430, 24)
        Me.cboShikyu07.MaxDropDownItems = 18
        Me.cboShikyu07.Name = "cboShikyu07"
        Me.cboShikyu07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu07.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu07.TabIndex = 92
        Me.cboShikyu07.Value = ""
        '
        'txtShikyu07
        '
        Me.txtShikyu07.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu07.Edit
        '
        Me.txtShikyu07.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu07.Location = New System.Drawing.Point(430, 4)
        Me.txtShikyu07.MaxLength = 10
        Me.txtShikyu07.Name = "txtShikyu07"
        Me.txtShikyu07.ReadOnly = True
        Me.txtShikyu07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu07.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu07.TabIndex = 91
        Me.txtShikyu07.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu08
        '
        Me.cboShikyu08.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu08.Combo
        '
        Me.cboShikyu08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu08.Location = New System.Drawing.Point(495, 24)
        Me.cboShikyu08.MaxDropDownItems = 18
        Me.cboShikyu08.Name = "cboShikyu08"
        Me.cboShikyu08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu08.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu08.TabIndex = 94
        Me.cboShikyu08.Value = ""
        '
        'txtShikyu08
        '
        Me.txtShikyu08.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu08.Edit
        '
        Me.txtShikyu08.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu08.Location = New System.Drawing.Point(495, 4)
        Me.txtShikyu08.MaxLength = 10
        Me.txtShikyu08.Name = "txtShikyu08"
        Me.txtShikyu08.ReadOnly = True
        Me.txtShikyu08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu08.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu08.TabIndex = 93
        Me.txtShikyu08.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu09
        '
        Me.cboShikyu09.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu09.Combo
        '
        Me.cboShikyu09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu09.Location = New System.Drawing.Point(560, 24)
        Me.cboShikyu09.MaxDropDownItems = 18
        Me.cboShikyu09.Name = "cboShikyu09"
        Me.cboShikyu09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu09.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu09.TabIndex = 96
        Me.cboShikyu09.Value = ""
        '
        'txtShikyu09
        '
        Me.txtShikyu09.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu09.Edit
        '
        Me.txtShikyu09.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu09.Location = New System.Drawing.Point(560, 4)
        Me.txtShikyu09.MaxLength = 10
        Me.txtShikyu09.Name = "txtShikyu09"
        Me.txtShikyu09.ReadOnly = True
        Me.txtShikyu09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu09.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu09.TabIndex = 95
        Me.txtShikyu09.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu09.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu01
        '
        Me.cboShikyu01.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboShikyu01.Combo
        '
        Me.cboShikyu01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShikyu01.Location = New System.Drawing.Point(40, 24)
        Me.cboShikyu01.MaxDropDownItems = 18
        Me.cboShikyu01.Name = "cboShikyu01"
        Me.cboShikyu01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu01.Size = New System.Drawing.Size(66, 21)
        Me.cboShikyu01.TabIndex = 80
        Me.cboShikyu01.Value = ""
        '
        'txtShikyu01
        '
        Me.txtShikyu01.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtShikyu01.Edit
        '
        Me.txtShikyu01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu01.Location = New System.Drawing.Point(40, 4)
        Me.txtShikyu01.MaxLength = 10
        Me.txtShikyu01.Name = "txtShikyu01"
        Me.txtShikyu01.ReadOnly = True
        Me.txtShikyu01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu01.Size = New System.Drawing.Size(66, 21)
        Me.txtShikyu01.TabIndex = 79
        Me.txtShikyu01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyu01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo34
        '
        Me.cboKojo34.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo34.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo34.Combo
        '
        Me.cboKojo34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo34.Enabled = False
        Me.cboKojo34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo34.Location = New System.Drawing.Point(625, 120)
        Me.cboKojo34.MaxDropDownItems = 100
        Me.cboKojo34.Name = "cboKojo34"
        Me.cboKojo34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo34.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo34.TabIndex = 189
        Me.cboKojo34.TabStop = False
        Me.cboKojo34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo34.Value = ""
        '
        'txtKojo34
        '
        Me.txtKojo34.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo34.Edit
        '
        Me.txtKojo34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo34.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo34.Location = New System.Drawing.Point(625, 100)
        Me.txtKojo34.MaxLength = 10
        Me.txtKojo34.Name = "txtKojo34"
        Me.txtKojo34.ReadOnly = True
        Me.txtKojo34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo34.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo34.TabIndex = 188
        Me.txtKojo34.Text = DELETE_TOTAL
        Me.txtKojo34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo35
        '
        Me.cboKojo35.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo35.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo35.Combo
        '
        Me.cboKojo35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo35.Enabled = False
        Me.cboKojo35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo35.Location = New System.Drawing.Point(690, 120)
        Me.cboKojo35.MaxDropDownItems = 100
        Me.cboKojo35.Name = "cboKojo35"
        Me.cboKojo35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo35.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo35.TabIndex = 191
        Me.cboKojo35.TabStop = False
        Me.cboKojo35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo35.Value = ""
        '
        'txtKojo35
        '
        Me.txtKojo35.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo35.Edit
        '
        Me.txtKojo35.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo35.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo35.Location = New System.Drawing.Point(690, 100)
        Me.txtKojo35.MaxLength = 10
        Me.txtKojo35.Name = "txtKojo35"
        Me.txtKojo35.ReadOnly = True
        Me.txtKojo35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo35.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo35.TabIndex = 190
        Me.txtKojo35.Text = ADJUST
        Me.txtKojo35.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo36
        '
        Me.cboKojo36.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo36.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo36.Combo
        '
        Me.cboKojo36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo36.Enabled = False
        Me.cboKojo36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo36.Location = New System.Drawing.Point(755, 120)
        Me.cboKojo36.MaxDropDownItems = 100
        Me.cboKojo36.Name = "cboKojo36"
        Me.cboKojo36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo36.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo36.TabIndex = 193
        Me.cboKojo36.TabStop = False
        Me.cboKojo36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo36.Value = ""
        '
        'txtKojo36
        '
        Me.txtKojo36.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo36.Edit
        '
        Me.txtKojo36.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo36.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo36.Location = New System.Drawing.Point(755, 100)
        Me.txtKojo36.MaxLength = 10
        Me.txtKojo36.Name = "txtKojo36"
        Me.txtKojo36.ReadOnly = True
        Me.txtKojo36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo36.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo36.TabIndex = 192
        Me.txtKojo36.Text = DELETE_TOTAL_ALL
        Me.txtKojo36.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo26
        '
        Me.cboKojo26.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo26.Combo
        '
        Me.cboKojo26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo26.Location = New System.Drawing.Point(40, 120)
        Me.cboKojo26.MaxDropDownItems = 100
        Me.cboKojo26.Name = "cboKojo26"
        Me.cboKojo26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo26.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo26.TabIndex = 171
        Me.cboKojo26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo26.Value = ""
        '
        'txtKojo26
        '
        Me.txtKojo26.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo26.Edit
        '
        Me.txtKojo26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo26.Location = New System.Drawing.Point(40, 100)
        Me.txtKojo26.MaxLength = 10
        Me.txtKojo26.Name = "txtKojo26"
        Me.txtKojo26.ReadOnly = True
        Me.txtKojo26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo26.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo26.TabIndex = 170
        Me.txtKojo26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo27
        '
        Me.cboKojo27.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo27.Combo
        '
        Me.cboKojo27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo27.Location = New System.Drawing.Point(105, 120)
        Me.cboKojo27.MaxDropDownItems = 100
        Me.cboKojo27.Name = "cboKojo27"
        Me.cboKojo27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo27.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo27.TabIndex = 173
        Me.cboKojo27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo27.Value = ""
        '
        'txtKojo27
        '
        Me.txtKojo27.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo27.Edit
        '
        Me.txtKojo27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo27.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo27.Location = New System.Drawing.Point(105, 100)
        Me.txtKojo27.MaxLength = 10
        Me.txtKojo27.Name = "txtKojo27"
        Me.txtKojo27.ReadOnly = True
        Me.txtKojo27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo27.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo27.TabIndex = 172
        Me.txtKojo27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo28
        '
        Me.cboKojo28.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'cboKojo28.Combo
        '
        Me.cboKojo28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo28.Location = New System.Drawing.Point(170, 120)
        Me.cboKojo28.MaxDropDownItems = 100
        Me.cboKojo28.Name = "cboKojo28"
        Me.cboKojo28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo28.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo28.TabIndex = 175
        Me.cboKojo28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo28.Value = ""
        '
        'txtKojo28
        '
        Me.txtKojo28.ControlEffect = GrapeCity.Win.Input.ControlEffect.RaisedControlInBorder
        '
        'txtKojo28.Edit
        '
        Me.txtKojo28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo28.Location = New System.Drawing.Point(170, 100)
        Me.txtKojo28.MaxLength = 10
        Me.txtKojo28.Name = "txtKojo28"
    End Sub

End Class

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'txtKojo20
        '
        Me.txtKojo20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo21
        '
        Me.cboKojo21.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo21.Location = New System.Drawing.Point(560, 72)
        Me.cboKojo21.MaxDropDownItems = 100
        Me.cboKojo21.Name = "cboKojo21"
        Me.cboKojo21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo21.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo21.TabIndex = 163
        Me.cboKojo21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo21.Value = ""
        '
        'txtKojo21
        '
        Me.txtKojo21.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo21.Location = New System.Drawing.Point(560, 52)
        Me.txtKojo21.MaxLength = 10
        Me.txtKojo21.Name = "txtKojo21"
        Me.txtKojo21.ReadOnly = True
        Me.txtKojo21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo21.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo21.TabIndex = 162
        Me.txtKojo21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo13
        '
        Me.cboKojo13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo13.Location = New System.Drawing.Point(40, 72)
        Me.cboKojo13.MaxDropDownItems = 100
        Me.cboKojo13.Name = "cboKojo13"
        Me.cboKojo13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo13.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo13.TabIndex = 147
        Me.cboKojo13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo13.Value = ""
        '
        'txtKojo13
        '
        Me.txtKojo13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo13.Location = New System.Drawing.Point(40, 52)
        Me.txtKojo13.MaxLength = 10
        Me.txtKojo13.Name = "txtKojo13"
        Me.txtKojo13.ReadOnly = True
        Me.txtKojo13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo13.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo13.TabIndex = 146
        Me.txtKojo13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo02
        '
        Me.cboKojo02.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo02.Enabled = False
        Me.cboKojo02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo02.Location = New System.Drawing.Point(105, 24)
        Me.cboKojo02.MaxDropDownItems = 100
        Me.cboKojo02.Name = "cboKojo02"
        Me.cboKojo02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo02.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo02.TabIndex = 131
        Me.cboKojo02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo02.Value = ""
        '
        'txtKojo02
        '
        Me.txtKojo02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo02.Location = New System.Drawing.Point(105, 4)
        Me.txtKojo02.MaxLength = 10
        Me.txtKojo02.Name = "txtKojo02"
        Me.txtKojo02.ReadOnly = True
        Me.txtKojo02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo02.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo02.TabIndex = 130
        Me.txtKojo02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo03
        '
        Me.cboKojo03.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo03.Enabled = False
        Me.cboKojo03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo03.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo03.Location = New System.Drawing.Point(170, 24)
        Me.cboKojo03.MaxDropDownItems = 100
        Me.cboKojo03.Name = "cboKojo03"
        Me.cboKojo03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo03.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo03.TabIndex = 133
        Me.cboKojo03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo03.Value = ""
        '
        'txtKojo03
        '
        Me.txtKojo03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo03.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo03.Location = New System.Drawing.Point(170, 4)
        Me.txtKojo03.MaxLength = 10
        Me.txtKojo03.Name = "txtKojo03"
        Me.txtKojo03.ReadOnly = True
        Me.txtKojo03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo03.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo03.TabIndex = 132
        Me.txtKojo03.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo04
        '
        Me.cboKojo04.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo04.Enabled = False
        Me.cboKojo04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo04.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo04.Location = New System.Drawing.Point(235, 24)
        Me.cboKojo04.MaxDropDownItems = 100
        Me.cboKojo04.Name = "cboKojo04"
        Me.cboKojo04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo04.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo04.TabIndex = 135
        Me.cboKojo04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo04.Value = ""
        '
        'txtKojo04
        '
        Me.txtKojo04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo04.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo04.Location = New System.Drawing.Point(235, 4)
        Me.txtKojo04.MaxLength = 10
        Me.txtKojo04.Name = "txtKojo04"
        Me.txtKojo04.ReadOnly = True
        Me.txtKojo04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo04.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo04.TabIndex = 134
        Me.txtKojo04.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo05
        '
        Me.cboKojo05.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo05.Enabled = False
        Me.cboKojo05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo05.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo05.Location = New System.Drawing.Point(300, 24)
        Me.cboKojo05.MaxDropDownItems = 100
        Me.cboKojo05.Name = "cboKojo05"
        Me.cboKojo05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo05.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo05.TabIndex = 137
        Me.cboKojo05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo05.Value = ""
        '
        'txtKojo05
        '
        Me.txtKojo05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo05.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo05.Location = New System.Drawing.Point(300, 4)
        Me.txtKojo05.MaxLength = 10
        Me.txtKojo05.Name = "txtKojo05"
        Me.txtKojo05.ReadOnly = True
        Me.txtKojo05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo05.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo05.TabIndex = 136
        Me.txtKojo05.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo06
        '
        Me.cboKojo06.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo06.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo06.Enabled = False
        Me.cboKojo06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo06.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo06.Location = New System.Drawing.Point(365, 24)
        Me.cboKojo06.MaxDropDownItems = 100
        Me.cboKojo06.Name = "cboKojo06"
        Me.cboKojo06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo06.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo06.TabIndex = 139
        Me.cboKojo06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo06.Value = ""
        '
        'txtKojo06
        '
        Me.txtKojo06.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo06.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo06.Location = New System.Drawing.Point(365, 4)
        Me.txtKojo06.MaxLength = 10
        Me.txtKojo06.Name = "txtKojo06"
        Me.txtKojo06.ReadOnly = True
        Me.txtKojo06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo06.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo06.TabIndex = 138
        Me.txtKojo06.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo07
        '
        Me.cboKojo07.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo07.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo07.Enabled = False
        Me.cboKojo07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo07.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo07.Location = New System.Drawing.Point(430, 24)
        Me.cboKojo07.MaxDropDownItems = 100
        Me.cboKojo07.Name = "cboKojo07"
        Me.cboKojo07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo07.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo07.TabIndex = 141
        Me.cboKojo07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo07.Value = ""
        '
        'txtKojo07
        '
        Me.txtKojo07.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo07.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo07.Location = New System.Drawing.Point(430, 4)
        Me.txtKojo07.MaxLength = 10
        Me.txtKojo07.Name = "txtKojo07"
        Me.txtKojo07.ReadOnly = True
        Me.txtKojo07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo07.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo07.TabIndex = 140
        Me.txtKojo07.Text = DELETE_BY_LAW
        Me.txtKojo07.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo08
        '
        Me.cboKojo08.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo08.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo08.Enabled = False
        Me.cboKojo08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo08.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo08.Location = New System.Drawing.Point(495, 24)
        Me.cboKojo08.MaxDropDownItems = 100
        Me.cboKojo08.Name = "cboKojo08"
        Me.cboKojo08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo08.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo08.TabIndex = 143
        Me.cboKojo08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo08.Value = ""
        '
        'txtKojo08
        '
        Me.txtKojo08.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo08.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo08.Location = New System.Drawing.Point(495, 4)
        Me.txtKojo08.MaxLength = 10
        Me.txtKojo08.Name = "txtKojo08"
        Me.txtKojo08.ReadOnly = True
        Me.txtKojo08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo08.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo08.TabIndex = 142
        Me.txtKojo08.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo09
        '
        Me.cboKojo09.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo09.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo09.Enabled = False
        Me.cboKojo09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo09.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo09.Location = New System.Drawing.Point(560, 24)
        Me.cboKojo09.MaxDropDownItems = 100
        Me.cboKojo09.Name = "cboKojo09"
        Me.cboKojo09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo09.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo09.TabIndex = 145
        Me.cboKojo09.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo09.Value = ""
        '
        'txtKojo09
        '
        Me.txtKojo09.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo09.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo09.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo09.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo09.Location = New System.Drawing.Point(560, 4)
        Me.txtKojo09.MaxLength = 10
        Me.txtKojo09.Name = "txtKojo09"
        Me.txtKojo09.ReadOnly = True
        Me.txtKojo09.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo09.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo09.TabIndex = 144
        Me.txtKojo09.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo09.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboKojo01
        '
        Me.cboKojo01.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboKojo01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo01.Enabled = False
        Me.cboKojo01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo01.Location = New System.Drawing.Point(40, 24)
        Me.cboKojo01.MaxDropDownItems = 100
        Me.cboKojo01.Name = "cboKojo01"
        Me.cboKojo01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboKojo01.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo01.TabIndex = 129
        Me.cboKojo01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojo01.Value = ""
        '
        'txtKojo01
        '
        Me.txtKojo01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtKojo01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo01.Location = New System.Drawing.Point(40, 4)
        Me.txtKojo01.MaxLength = 10
        Me.txtKojo01.Name = "txtKojo01"
        Me.txtKojo01.ReadOnly = True
        Me.txtKojo01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtKojo01.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo01.TabIndex = 128
        Me.txtKojo01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojo01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKojo
        '
        Appearance66.BorderColor = System.Drawing.Color.SteelBlue
        Appearance66.TextHAlignAsString = "Center"
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblKojo.Appearance = Appearance66
        Me.lblKojo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKojo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblKojo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKojo.Location = New System.Drawing.Point(9, 4)
        Me.lblKojo.Name = "lblKojo"
        Me.lblKojo.Size = New System.Drawing.Size(32, 137)
        Me.lblKojo.TabIndex = 1780
        Me.lblKojo.Text = "控除"
        '
        'cboOther01
        '
        Me.cboOther01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboOther01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOther01.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboOther01.Location = New System.Drawing.Point(40, 24)
        Me.cboOther01.MaxDropDownItems = 18
        Me.cboOther01.Name = "cboOther01"
        Me.cboOther01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboOther01.Size = New System.Drawing.Size(66, 21)
        Me.cboOther01.TabIndex = 196
        Me.cboOther01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboOther01.Value = ""
        '
        'txtOther01
        '
        Me.txtOther01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtOther01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtOther01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOther01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOther01.Location = New System.Drawing.Point(40, 4)
        Me.txtOther01.MaxLength = 10
        Me.txtOther01.Name = "txtOther01"
        Me.txtOther01.ReadOnly = True
        Me.txtOther01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtOther01.Size = New System.Drawing.Size(66, 21)
        Me.txtOther01.TabIndex = 195
        Me.txtOther01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtOther01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboOther02
        '
        Me.cboOther02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.cboOther02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOther02.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboOther02.Location = New System.Drawing.Point(105, 24)
        Me.cboOther02.MaxDropDownItems = 4
        Me.cboOther02.Name = "cboOther02"
        Me.cboOther02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.cboOther02.Size = New System.Drawing.Size(66, 21)
        Me.cboOther02.TabIndex = 198
        Me.cboOther02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboOther02.Value = ""
        '
        'txtOther02
        '
        Me.txtOther02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Focus
        Me.txtOther02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Normal, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtOther02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOther02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOther02.Location = New System.Drawing.Point(105, 4)
        Me.txtOther02.MaxLength = 10
        Me.txtOther02.Name = "txtOther02"
        Me.txtOther02.ReadOnly = True
        Me.txtOther02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ActiveXTabNext, GrapeCity.Win.Input.KeyActions.ActiveXTabPrev})
        Me.txtOther02.Size = New System.Drawing.Size(66, 21)
        Me.txtOther02.TabIndex = 197
        Me.txtOther02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtOther02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbKintai
        '
        Me.gpbKintai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKintai.Controls.Add(Me.lblKaniYoshikiKbn)
        Me.gpbKintai.Controls.Add(Me.pnlKani3)
        Me.gpbKintai.Controls.Add(Me.pnlKani2)
        Me.gpbKintai.Controls.Add(Me.pnlKani1)
        Me.gpbKintai.Controls.Add(Me.lblKintai)
        Me.gpbKintai.Controls.Add(Me.cboKintai01)
        Me.gpbKintai.Controls.Add(Me.txtKintai01)
        Me.gpbKintai.Controls.Add(Me.cboKintai09)
        Me.gpbKintai.Controls.Add(Me.txtKintai09)
        Me.gpbKintai.Controls.Add(Me.cboKintai08)
        Me.gpbKintai.Controls.Add(Me.txtKintai08)
        Me.gpbKintai.Controls.Add(Me.cboKintai07)
        Me.gpbKintai.Controls.Add(Me.txtKintai07)
        Me.gpbKintai.Controls.Add(Me.cboKintai06)
        Me.gpbKintai.Controls.Add(Me.txtKintai06)
        Me.gpbKintai.Controls.Add(Me.cboKintai05)
        Me.gpbKintai.Controls.Add(Me.txtKintai05)
        Me.gpbKintai.Controls.Add(Me.cboKintai04)
        Me.gpbKintai.Controls.Add(Me.txtKintai04)
        Me.gpbKintai.Controls.Add(Me.cboKintai03)
        Me.gpbKintai.Controls.Add(Me.txtKintai03)
        Me.gpbKintai.Controls.Add(Me.cboKintai02)
        Me.gpbKintai.Controls.Add(Me.txtKintai02)
        Me.gpbKintai.Controls.Add(Me.cboKintai10)
        Me.gpbKintai.Controls.Add(Me.txtKintai10)
        Me.gpbKintai.Controls.Add(Me.cboKintai11)
        Me.gpbKintai.Controls.Add(Me.txtKintai11)
        Me.gpbKintai.Controls.Add(Me.cboKintai12)
        Me.gpbKintai.Controls.Add(Me.txtKintai12)
        Me.gpbKintai.Controls.Add(Me.cboKintai22)
        Me.gpbKintai.Controls.Add(Me.txtKintai22)
        Me.gpbKintai.Controls.Add(Me.cboKintai23)
        Me.gpbKintai.Controls.Add(Me.txtKintai23)
        Me.gpbKintai.Controls.Add(Me.cboKintai24)
        Me.gpbKintai.Controls.Add(Me.txtKintai24)
        Me.gpbKintai.Controls.Add(Me.cboKintai14)
        Me.gpbKintai.Controls.Add(Me.txtKintai14)
        Me.gpbKintai.Controls.Add(Me.cboKintai15)
        Me.gpbKintai.Controls.Add(Me.txtKintai15)
        Me.gpbKintai.Controls.Add(Me.cboKintai16)
        Me.gpbKintai.Controls.Add(Me.txtKintai16)
        Me.gpbKintai.Controls.Add(Me.cboKintai17)
        Me.gpbKintai.Controls.Add(Me.txtKintai17)
        Me.gpbKintai.Controls.Add(Me.cboKintai18)
        Me.gpbKintai.Controls.Add(Me.txtKintai18)
        Me.gpbKintai.Controls.Add(Me.cboKintai19)
        Me.gpbKintai.Controls.Add(Me.txtKintai19)
    End Sub

End Class

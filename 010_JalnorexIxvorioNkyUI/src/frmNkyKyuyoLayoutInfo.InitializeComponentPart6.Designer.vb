Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        '
        'txtKojo28
        '
        Me.txtKojo28.MaxLength = 10
        Me.txtKojo28.Name = "txtKojo28"
        CType(Me.txtKojo28, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo28.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo28.TabIndex = 174
        Me.txtKojo28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo28, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo29
        '
        Me.cboKojo29.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo29, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo29, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo29.Location = New System.Drawing.Point(235, 120)
        CType(Me.cboKojo29, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo29.Name = "cboKojo29"
        Me.cboKojo29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo29.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo29.TabIndex = 177
        CType(Me.cboKojo29, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo29, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo29
        '
        Me.txtKojo29.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo29, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo29.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo29.Location = New System.Drawing.Point(235, 100)
        Me.txtKojo29.MaxLength = 10
        Me.txtKojo29.Name = "txtKojo29"
        CType(Me.txtKojo29, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo29.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo29.TabIndex = 176
        Me.txtKojo29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo29, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo30
        '
        Me.cboKojo30.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo30, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo30, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo30.Location = New System.Drawing.Point(300, 120)
        CType(Me.cboKojo30, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo30.Name = "cboKojo30"
        Me.cboKojo30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo30.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo30.TabIndex = 179
        CType(Me.cboKojo30, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo30, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo30
        '
        Me.txtKojo30.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo30, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo30.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo30.Location = New System.Drawing.Point(300, 100)
        Me.txtKojo30.MaxLength = 10
        Me.txtKojo30.Name = "txtKojo30"
        CType(Me.txtKojo30, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo30.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo30.TabIndex = 178
        Me.txtKojo30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo30, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo31
        '
        Me.cboKojo31.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo31, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo31, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo31.Location = New System.Drawing.Point(365, 120)
        CType(Me.cboKojo31, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo31.Name = "cboKojo31"
        Me.cboKojo31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo31.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo31.TabIndex = 181
        CType(Me.cboKojo31, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo31, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo31
        '
        Me.txtKojo31.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo31, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo31.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo31.Location = New System.Drawing.Point(365, 100)
        Me.txtKojo31.MaxLength = 10
        Me.txtKojo31.Name = "txtKojo31"
        CType(Me.txtKojo31, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo31.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo31.TabIndex = 180
        Me.txtKojo31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo31, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo32
        '
        Me.cboKojo32.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo32, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo32, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo32.Location = New System.Drawing.Point(430, 120)
        CType(Me.cboKojo32, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo32.Name = "cboKojo32"
        Me.cboKojo32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo32.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo32.TabIndex = 183
        CType(Me.cboKojo32, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo32, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo32
        '
        Me.txtKojo32.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo32, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo32.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo32.Location = New System.Drawing.Point(430, 100)
        Me.txtKojo32.MaxLength = 10
        Me.txtKojo32.Name = "txtKojo32"
        CType(Me.txtKojo32, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo32.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo32.TabIndex = 182
        Me.txtKojo32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo32, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo33
        '
        Me.cboKojo33.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo33, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo33, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo33.Location = New System.Drawing.Point(495, 120)
        CType(Me.cboKojo33, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo33.Name = "cboKojo33"
        Me.cboKojo33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo33.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo33.TabIndex = 185
        CType(Me.cboKojo33, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo33, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo33
        '
        Me.txtKojo33.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo33, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo33.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo33.Location = New System.Drawing.Point(495, 100)
        Me.txtKojo33.MaxLength = 10
        Me.txtKojo33.Name = "txtKojo33"
        CType(Me.txtKojo33, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo33.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo33.TabIndex = 184
        Me.txtKojo33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo33, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo25
        '
        Me.cboKojo25.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo25, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo25, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo25.Location = New System.Drawing.Point(755, 72)
        CType(Me.cboKojo25, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo25.Name = "cboKojo25"
        Me.cboKojo25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo25.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo25.TabIndex = 169
        CType(Me.cboKojo25, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo25, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo25
        '
        Me.txtKojo25.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo25, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo25.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo25.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo25.Location = New System.Drawing.Point(755, 52)
        Me.txtKojo25.MaxLength = 10
        Me.txtKojo25.Name = "txtKojo25"
        CType(Me.txtKojo25, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo25.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo25.TabIndex = 168
        Me.txtKojo25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo25, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo22
        '
        Me.cboKojo22.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo22, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo22, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo22.Location = New System.Drawing.Point(625, 72)
        CType(Me.cboKojo22, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo22.Name = "cboKojo22"
        Me.cboKojo22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo22.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo22.TabIndex = 165
        CType(Me.cboKojo22, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo22, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo22
        '
        Me.txtKojo22.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo22, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo22.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo22.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo22.Location = New System.Drawing.Point(625, 52)
        Me.txtKojo22.MaxLength = 10
        Me.txtKojo22.Name = "txtKojo22"
        CType(Me.txtKojo22, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo22.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo22.TabIndex = 164
        Me.txtKojo22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo22, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo23
        '
        Me.cboKojo23.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo23, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo23, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo23.Location = New System.Drawing.Point(690, 72)
        CType(Me.cboKojo23, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo23.Name = "cboKojo23"
        Me.cboKojo23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo23.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo23.TabIndex = 167
        CType(Me.cboKojo23, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo23, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo23
        '
        Me.txtKojo23.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo23, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo23.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo23.Location = New System.Drawing.Point(690, 52)
        Me.txtKojo23.MaxLength = 10
        Me.txtKojo23.Name = "txtKojo23"
        CType(Me.txtKojo23, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo23.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo23.TabIndex = 166
        Me.txtKojo23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo23, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo14
        '
        Me.cboKojo14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo14, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo14, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo14.Location = New System.Drawing.Point(105, 72)
        CType(Me.cboKojo14, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo14.Name = "cboKojo14"
        Me.cboKojo14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo14.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo14.TabIndex = 149
        CType(Me.cboKojo14, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo14, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo14
        '
        Me.txtKojo14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo14, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo14.Location = New System.Drawing.Point(105, 52)
        Me.txtKojo14.MaxLength = 10
        Me.txtKojo14.Name = "txtKojo14"
        CType(Me.txtKojo14, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo14.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo14.TabIndex = 148
        Me.txtKojo14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo14, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo15
        '
        Me.cboKojo15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo15, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo15, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo15.Location = New System.Drawing.Point(170, 72)
        CType(Me.cboKojo15, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo15.Name = "cboKojo15"
        Me.cboKojo15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo15.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo15.TabIndex = 151
        CType(Me.cboKojo15, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo15, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo15
        '
        Me.txtKojo15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo15, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo15.Location = New System.Drawing.Point(170, 52)
        Me.txtKojo15.MaxLength = 10
        Me.txtKojo15.Name = "txtKojo15"
        CType(Me.txtKojo15, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo15.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo15.TabIndex = 150
        Me.txtKojo15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo15, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo16
        '
        Me.cboKojo16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo16, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo16, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo16.Location = New System.Drawing.Point(235, 72)
        CType(Me.cboKojo16, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo16.Name = "cboKojo16"
        Me.cboKojo16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo16.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo16.TabIndex = 153
        CType(Me.cboKojo16, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo16, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo16
        '
        Me.txtKojo16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo16, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo16.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo16.Location = New System.Drawing.Point(235, 52)
        Me.txtKojo16.MaxLength = 10
        Me.txtKojo16.Name = "txtKojo16"
        CType(Me.txtKojo16, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo16.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo16.TabIndex = 152
        Me.txtKojo16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo16, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo17
        '
        Me.cboKojo17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo17, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo17, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo17.Location = New System.Drawing.Point(300, 72)
        CType(Me.cboKojo17, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo17.Name = "cboKojo17"
        Me.cboKojo17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo17.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo17.TabIndex = 155
        CType(Me.cboKojo17, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo17, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo17
        '
        Me.txtKojo17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo17, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo17.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo17.Location = New System.Drawing.Point(300, 52)
        Me.txtKojo17.MaxLength = 10
        Me.txtKojo17.Name = "txtKojo17"
        CType(Me.txtKojo17, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo17.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo17.TabIndex = 154
        Me.txtKojo17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo17, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo18
        '
        Me.cboKojo18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo18, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo18, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo18.Location = New System.Drawing.Point(365, 72)
        CType(Me.cboKojo18, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo18.Name = "cboKojo18"
        Me.cboKojo18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo18.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo18.TabIndex = 157
        CType(Me.cboKojo18, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo18, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo18
        '
        Me.txtKojo18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo18, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo18.Location = New System.Drawing.Point(365, 52)
        Me.txtKojo18.MaxLength = 10
        Me.txtKojo18.Name = "txtKojo18"
        CType(Me.txtKojo18, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo18.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo18.TabIndex = 156
        Me.txtKojo18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo18, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo19
        '
        Me.cboKojo19.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo19, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo19, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo19.Location = New System.Drawing.Point(430, 72)
        CType(Me.cboKojo19, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo19.Name = "cboKojo19"
        Me.cboKojo19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo19.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo19.TabIndex = 159
        CType(Me.cboKojo19, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo19, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo19
        '
        Me.txtKojo19.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo19, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo19.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo19.Location = New System.Drawing.Point(430, 52)
        Me.txtKojo19.MaxLength = 10
        Me.txtKojo19.Name = "txtKojo19"
        CType(Me.txtKojo19, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo19.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo19.TabIndex = 158
        Me.txtKojo19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        CType(Me.txtKojo19, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo20
        '
        Me.cboKojo20.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboKojo20, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboKojo20, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojo20.Location = New System.Drawing.Point(495, 72)
        CType(Me.cboKojo20, GrapeCity.Win.Input.Combo).MaxDropDownItems = 100
        Me.cboKojo20.Name = "cboKojo20"
        Me.cboKojo20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.cboKojo20.Size = New System.Drawing.Size(66, 21)
        Me.cboKojo20.TabIndex = 161
        CType(Me.cboKojo20, GrapeCity.Win.Input.EditBase).TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboKojo20, GrapeCity.Win.Input.Combo).Value = ""
        '
        'txtKojo20
        '
        Me.txtKojo20.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.txtKojo20, GrapeCity.Win.Input.Edit).DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Top, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo20.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo20.Location = New System.Drawing.Point(495, 52)
        Me.txtKojo20.MaxLength = 10
        Me.txtKojo20.Name = "txtKojo20"
        CType(Me.txtKojo20, GrapeCity.Win.Input.Edit).ReadOnly = True
        Me.txtKojo20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveFocusToNextControl, GrapeCity.Win.Input.KeyActions.MoveFocusToPreviousControl})
        Me.txtKojo20.Size = New System.Drawing.Size(66, 21)
        Me.txtKojo20.TabIndex = 160
        Me.txtKojo20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
    End Sub

End Class

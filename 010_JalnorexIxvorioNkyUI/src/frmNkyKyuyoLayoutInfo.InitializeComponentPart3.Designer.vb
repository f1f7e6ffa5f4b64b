Imports Jalnorex.Ixvorio.Nky.UI
Namespace Global.Jalnorex.Ixvorio.Nky.UI
Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    '''<summary>
    '''デザイナーエラーを防ぐ
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtKintai18
        '
        Me.txtKintai18.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai18.TabIndex = 40
        Me.txtKintai18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai19
        '
        Me.cboKintai19.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai19.Location = New System.Drawing.Point(430, 72)
        Me.cboKintai19.MaxDropDownItems = 25
        Me.cboKintai19.Name = "cboKintai19"
        Me.cboKintai19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai19.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai19.TabIndex = 43
        Me.cboKintai19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai19.Value = ""
        '
        'txtKintai19
        '
        Me.txtKintai19.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai19.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai19.Location = New System.Drawing.Point(430, 52)
        Me.txtKintai19.MaxLength = 10
        Me.txtKintai19.Name = "txtKintai19"
        Me.txtKintai19.ReadOnly = True
        Me.txtKintai19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai19.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai19.TabIndex = 42
        Me.txtKintai19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai20
        '
        Me.cboKintai20.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai20.Location = New System.Drawing.Point(495, 72)
        Me.cboKintai20.MaxDropDownItems = 25
        Me.cboKintai20.Name = "cboKintai20"
        Me.cboKintai20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai20.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai20.TabIndex = 45
        Me.cboKintai20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai20.Value = ""
        '
        'txtKintai20
        '
        Me.txtKintai20.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai20.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai20.Location = New System.Drawing.Point(495, 52)
        Me.txtKintai20.MaxLength = 10
        Me.txtKintai20.Name = "txtKintai20"
        Me.txtKintai20.ReadOnly = True
        Me.txtKintai20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai20.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai20.TabIndex = 44
        Me.txtKintai20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai21
        '
        Me.cboKintai21.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai21.Location = New System.Drawing.Point(560, 72)
        Me.cboKintai21.MaxDropDownItems = 25
        Me.cboKintai21.Name = "cboKintai21"
        Me.cboKintai21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai21.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai21.TabIndex = 47
        Me.cboKintai21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai21.Value = ""
        '
        'txtKintai21
        '
        Me.txtKintai21.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai21.Location = New System.Drawing.Point(560, 52)
        Me.txtKintai21.MaxLength = 10
        Me.txtKintai21.Name = "txtKintai21"
        Me.txtKintai21.ReadOnly = True
        Me.txtKintai21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai21.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai21.TabIndex = 46
        Me.txtKintai21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai13
        '
        Me.cboKintai13.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai13.Location = New System.Drawing.Point(40, 72)
        Me.cboKintai13.MaxDropDownItems = 25
        Me.cboKintai13.Name = "cboKintai13"
        Me.cboKintai13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai13.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai13.TabIndex = 31
        Me.cboKintai13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai13.Value = ""
        '
        'txtKintai13
        '
        Me.txtKintai13.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai13.Location = New System.Drawing.Point(40, 52)
        Me.txtKintai13.MaxLength = 10
        Me.txtKintai13.Name = "txtKintai13"
        Me.txtKintai13.ReadOnly = True
        Me.txtKintai13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai13.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai13.TabIndex = 30
        Me.txtKintai13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai34
        '
        Me.cboKintai34.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai34.Location = New System.Drawing.Point(625, 120)
        Me.cboKintai34.MaxDropDownItems = 22
        Me.cboKintai34.Name = "cboKintai34"
        Me.cboKintai34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai34.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai34.TabIndex = 73
        Me.cboKintai34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai34.Value = ""
        '
        'txtKintai34
        '
        Me.txtKintai34.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai34.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai34.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai34.Location = New System.Drawing.Point(625, 100)
        Me.txtKintai34.MaxLength = 10
        Me.txtKintai34.Name = "txtKintai34"
        Me.txtKintai34.ReadOnly = True
        Me.txtKintai34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai34.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai34.TabIndex = 72
        Me.txtKintai34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai35
        '
        Me.cboKintai35.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai35.Location = New System.Drawing.Point(690, 120)
        Me.cboKintai35.MaxDropDownItems = 22
        Me.cboKintai35.Name = "cboKintai35"
        Me.cboKintai35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai35.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai35.TabIndex = 75
        Me.cboKintai35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai35.Value = ""
        '
        'txtKintai35
        '
        Me.txtKintai35.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai35.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai35.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai35.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai35.Location = New System.Drawing.Point(690, 100)
        Me.txtKintai35.MaxLength = 10
        Me.txtKintai35.Name = "txtKintai35"
        Me.txtKintai35.ReadOnly = True
        Me.txtKintai35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai35.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai35.TabIndex = 74
        Me.txtKintai35.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai36
        '
        Me.cboKintai36.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai36.Location = New System.Drawing.Point(755, 120)
        Me.cboKintai36.MaxDropDownItems = 22
        Me.cboKintai36.Name = "cboKintai36"
        Me.cboKintai36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai36.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai36.TabIndex = 77
        Me.cboKintai36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai36.Value = ""
        '
        'txtKintai36
        '
        Me.txtKintai36.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai36.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai36.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai36.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai36.Location = New System.Drawing.Point(755, 100)
        Me.txtKintai36.MaxLength = 10
        Me.txtKintai36.Name = "txtKintai36"
        Me.txtKintai36.ReadOnly = True
        Me.txtKintai36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai36.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai36.TabIndex = 76
        Me.txtKintai36.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai26
        '
        Me.cboKintai26.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai26.Location = New System.Drawing.Point(105, 120)
        Me.cboKintai26.MaxDropDownItems = 22
        Me.cboKintai26.Name = "cboKintai26"
        Me.cboKintai26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai26.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai26.TabIndex = 57
        Me.cboKintai26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai26.Value = ""
        '
        'txtKintai26
        '
        Me.txtKintai26.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai26.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai26.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai26.Location = New System.Drawing.Point(105, 100)
        Me.txtKintai26.MaxLength = 10
        Me.txtKintai26.Name = "txtKintai26"
        Me.txtKintai26.ReadOnly = True
        Me.txtKintai26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai26.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai26.TabIndex = 56
        Me.txtKintai26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai27
        '
        Me.cboKintai27.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai27.Location = New System.Drawing.Point(170, 120)
        Me.cboKintai27.MaxDropDownItems = 22
        Me.cboKintai27.Name = "cboKintai27"
        Me.cboKintai27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai27.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai27.TabIndex = 59
        Me.cboKintai27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai27.Value = ""
        '
        'txtKintai27
        '
        Me.txtKintai27.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai27.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai27.Location = New System.Drawing.Point(170, 100)
        Me.txtKintai27.MaxLength = 10
        Me.txtKintai27.Name = "txtKintai27"
        Me.txtKintai27.ReadOnly = True
        Me.txtKintai27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai27.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai27.TabIndex = 58
        Me.txtKintai27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai28
        '
        Me.cboKintai28.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai28.Location = New System.Drawing.Point(235, 120)
        Me.cboKintai28.MaxDropDownItems = 22
        Me.cboKintai28.Name = "cboKintai28"
        Me.cboKintai28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai28.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai28.TabIndex = 61
        Me.cboKintai28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai28.Value = ""
        '
        'txtKintai28
        '
        Me.txtKintai28.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai28.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai28.Location = New System.Drawing.Point(235, 100)
        Me.txtKintai28.MaxLength = 10
        Me.txtKintai28.Name = "txtKintai28"
        Me.txtKintai28.ReadOnly = True
        Me.txtKintai28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai28.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai28.TabIndex = 60
        Me.txtKintai28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai29
        '
        Me.cboKintai29.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai29.Location = New System.Drawing.Point(300, 120)
        Me.cboKintai29.MaxDropDownItems = 22
        Me.cboKintai29.Name = "cboKintai29"
        Me.cboKintai29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai29.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai29.TabIndex = 63
        Me.cboKintai29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai29.Value = ""
        '
        'txtKintai29
        '
        Me.txtKintai29.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai29.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai29.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai29.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai29.Location = New System.Drawing.Point(300, 100)
        Me.txtKintai29.MaxLength = 10
        Me.txtKintai29.Name = "txtKintai29"
        Me.txtKintai29.ReadOnly = True
        Me.txtKintai29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai29.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai29.TabIndex = 62
        Me.txtKintai29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai30
        '
        Me.cboKintai30.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai30.Location = New System.Drawing.Point(365, 120)
        Me.cboKintai30.MaxDropDownItems = 22
        Me.cboKintai30.Name = "cboKintai30"
        Me.cboKintai30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai30.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai30.TabIndex = 65
        Me.cboKintai30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai30.Value = ""
        '
        'txtKintai30
        '
        Me.txtKintai30.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai30.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai30.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai30.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai30.Location = New System.Drawing.Point(365, 100)
        Me.txtKintai30.MaxLength = 10
        Me.txtKintai30.Name = "txtKintai30"
        Me.txtKintai30.ReadOnly = True
        Me.txtKintai30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai30.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai30.TabIndex = 64
        Me.txtKintai30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai31
        '
        Me.cboKintai31.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai31.Location = New System.Drawing.Point(430, 120)
        Me.cboKintai31.MaxDropDownItems = 22
        Me.cboKintai31.Name = "cboKintai31"
        Me.cboKintai31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai31.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai31.TabIndex = 67
        Me.cboKintai31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai31.Value = ""
        '
        'txtKintai31
        '
        Me.txtKintai31.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai31.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai31.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai31.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai31.Location = New System.Drawing.Point(430, 100)
        Me.txtKintai31.MaxLength = 10
        Me.txtKintai31.Name = "txtKintai31"
        Me.txtKintai31.ReadOnly = True
        Me.txtKintai31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai31.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai31.TabIndex = 66
        Me.txtKintai31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai32
        '
        Me.cboKintai32.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai32.Location = New System.Drawing.Point(495, 120)
        Me.cboKintai32.MaxDropDownItems = 22
        Me.cboKintai32.Name = "cboKintai32"
        Me.cboKintai32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai32.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai32.TabIndex = 69
        Me.cboKintai32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai32.Value = ""
        '
        'txtKintai32
        '
        Me.txtKintai32.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai32.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai32.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai32.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai32.Location = New System.Drawing.Point(495, 100)
        Me.txtKintai32.MaxLength = 10
        Me.txtKintai32.Name = "txtKintai32"
        Me.txtKintai32.ReadOnly = True
        Me.txtKintai32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai32.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai32.TabIndex = 68
        Me.txtKintai32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKintai33
        '
        Me.cboKintai33.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.cboKintai33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKintai33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKintai33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKintai33.Location = New System.Drawing.Point(560, 120)
        Me.cboKintai33.MaxDropDownItems = 22
        Me.cboKintai33.Name = "cboKintai33"
        Me.cboKintai33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKintai33.Size = New System.Drawing.Size(66, 21)
        Me.cboKintai33.TabIndex = 71
        Me.cboKintai33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKintai33.Value = ""
        '
        'txtKintai33
        '
        Me.txtKintai33.ControlEffect = GrapeCity.Win.Input.ControlEffect.OutStandard
        Me.txtKintai33.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintai33.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintai33.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKintai33.Location = New System.Drawing.Point(560, 100)
        Me.txtKintai33.MaxLength = 10
        Me.txtKintai33.Name = "txtKintai33"
        Me.txtKintai33.ReadOnly = True
        Me.txtKintai33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintai33.Size = New System.Drawing.Size(66, 21)
        Me.txtKintai33.TabIndex = 70
        Me.txtKintai33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintai33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center

    End Sub

End Class
End Namespace

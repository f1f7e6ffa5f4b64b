Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtKintaicode8
        '
        Me.txtKintaicode8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode7
        '
        Me.txtKintaicode7.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode7.Format = "9#"
        Me.txtKintaicode7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode7.IsAddToZero = True
        Me.txtKintaicode7.Location = New System.Drawing.Point(496, 24)
        Me.txtKintaicode7.MaxLength = 11
        Me.txtKintaicode7.Name = "txtKintaicode7"
        Me.txtKintaicode7.ReadOnly = True
        Me.txtKintaicode7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode7.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode7.TabIndex = 72
        Me.txtKintaicode7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode6
        '
        Me.txtKintaicode6.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode6.Format = "9#"
        Me.txtKintaicode6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode6.IsAddToZero = True
        Me.txtKintaicode6.Location = New System.Drawing.Point(423, 24)
        Me.txtKintaicode6.MaxLength = 11
        Me.txtKintaicode6.Name = "txtKintaicode6"
        Me.txtKintaicode6.ReadOnly = True
        Me.txtKintaicode6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode6.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode6.TabIndex = 62
        Me.txtKintaicode6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode5
        '
        Me.txtKintaicode5.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode5.Format = "9#"
        Me.txtKintaicode5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode5.IsAddToZero = True
        Me.txtKintaicode5.Location = New System.Drawing.Point(350, 24)
        Me.txtKintaicode5.MaxLength = 11
        Me.txtKintaicode5.Name = "txtKintaicode5"
        Me.txtKintaicode5.ReadOnly = True
        Me.txtKintaicode5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode5.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode5.TabIndex = 52
        Me.txtKintaicode5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode4
        '
        Me.txtKintaicode4.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode4.Format = "9#"
        Me.txtKintaicode4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode4.IsAddToZero = True
        Me.txtKintaicode4.Location = New System.Drawing.Point(277, 24)
        Me.txtKintaicode4.MaxLength = 11
        Me.txtKintaicode4.Name = "txtKintaicode4"
        Me.txtKintaicode4.ReadOnly = True
        Me.txtKintaicode4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode4.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode4.TabIndex = 42
        Me.txtKintaicode4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode3
        '
        Me.txtKintaicode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode3.Format = "9#"
        Me.txtKintaicode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode3.IsAddToZero = True
        Me.txtKintaicode3.Location = New System.Drawing.Point(204, 24)
        Me.txtKintaicode3.MaxLength = 11
        Me.txtKintaicode3.Name = "txtKintaicode3"
        Me.txtKintaicode3.ReadOnly = True
        Me.txtKintaicode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode3.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode3.TabIndex = 32
        Me.txtKintaicode3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode2
        '
        Me.txtKintaiCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaiCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode2.Format = "9#"
        Me.txtKintaiCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode2.IsAddToZero = True
        Me.txtKintaiCode2.Location = New System.Drawing.Point(131, 24)
        Me.txtKintaiCode2.MaxLength = 11
        Me.txtKintaiCode2.Name = "txtKintaiCode2"
        Me.txtKintaiCode2.ReadOnly = True
        Me.txtKintaiCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode2.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode2.TabIndex = 22
        Me.txtKintaiCode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode1
        '
        Me.txtKintaicode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtKintaicode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode1.IsAddToZero = True
        Me.txtKintaicode1.Location = New System.Drawing.Point(58, 24)
        Me.txtKintaicode1.MaxLength = 11
        Me.txtKintaicode1.Name = "txtKintaicode1"
        Me.txtKintaicode1.ReadOnly = True
        Me.txtKintaicode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode1.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode1.TabIndex = 12
        Me.txtKintaicode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName12
        '
        Me.txtKintaiName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName12.Location = New System.Drawing.Point(861, 6)
        Me.txtKintaiName12.MaxLength = 10
        Me.txtKintaiName12.Name = "txtKintaiName12"
        Me.txtKintaiName12.ReadOnly = True
        Me.txtKintaiName12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName12.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName12.TabIndex = 121
        Me.txtKintaiName12.TabStop = False
        Me.txtKintaiName12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName11
        '
        Me.txtKintaiName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName11.Location = New System.Drawing.Point(788, 6)
        Me.txtKintaiName11.MaxLength = 10
        Me.txtKintaiName11.Name = "txtKintaiName11"
        Me.txtKintaiName11.ReadOnly = True
        Me.txtKintaiName11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName11.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName11.TabIndex = 111
        Me.txtKintaiName11.TabStop = False
        Me.txtKintaiName11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName10
        '
        Me.txtKintaiName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName10.Location = New System.Drawing.Point(715, 6)
        Me.txtKintaiName10.MaxLength = 10
        Me.txtKintaiName10.Name = "txtKintaiName10"
        Me.txtKintaiName10.ReadOnly = True
        Me.txtKintaiName10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName10.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName10.TabIndex = 101
        Me.txtKintaiName10.TabStop = False
        Me.txtKintaiName10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName9
        '
        Me.txtKintaiName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName9.Location = New System.Drawing.Point(642, 6)
        Me.txtKintaiName9.MaxLength = 10
        Me.txtKintaiName9.Name = "txtKintaiName9"
        Me.txtKintaiName9.ReadOnly = True
        Me.txtKintaiName9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName9.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName9.TabIndex = 91
        Me.txtKintaiName9.TabStop = False
        Me.txtKintaiName9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName8
        '
        Me.txtKintaiName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName8.Location = New System.Drawing.Point(569, 6)
        Me.txtKintaiName8.MaxLength = 10
        Me.txtKintaiName8.Name = "txtKintaiName8"
        Me.txtKintaiName8.ReadOnly = True
        Me.txtKintaiName8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName8.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName8.TabIndex = 81
        Me.txtKintaiName8.TabStop = False
        Me.txtKintaiName8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName7
        '
        Me.txtKintaiName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName7.Location = New System.Drawing.Point(496, 6)
        Me.txtKintaiName7.MaxLength = 10
        Me.txtKintaiName7.Name = "txtKintaiName7"
        Me.txtKintaiName7.ReadOnly = True
        Me.txtKintaiName7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName7.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName7.TabIndex = 71
        Me.txtKintaiName7.TabStop = False
        Me.txtKintaiName7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName6
        '
        Me.txtKintaiName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName6.Location = New System.Drawing.Point(423, 6)
        Me.txtKintaiName6.MaxLength = 10
        Me.txtKintaiName6.Name = "txtKintaiName6"
        Me.txtKintaiName6.ReadOnly = True
        Me.txtKintaiName6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName6.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName6.TabIndex = 61
        Me.txtKintaiName6.TabStop = False
        Me.txtKintaiName6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName5
        '
        Me.txtKintaiName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName5.Location = New System.Drawing.Point(350, 6)
        Me.txtKintaiName5.MaxLength = 10
        Me.txtKintaiName5.Name = "txtKintaiName5"
        Me.txtKintaiName5.ReadOnly = True
        Me.txtKintaiName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName5.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName5.TabIndex = 51
        Me.txtKintaiName5.TabStop = False
        Me.txtKintaiName5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName4
        '
        Me.txtKintaiName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName4.Location = New System.Drawing.Point(277, 6)
        Me.txtKintaiName4.MaxLength = 10
        Me.txtKintaiName4.Name = "txtKintaiName4"
        Me.txtKintaiName4.ReadOnly = True
        Me.txtKintaiName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName4.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName4.TabIndex = 41
        Me.txtKintaiName4.TabStop = False
        Me.txtKintaiName4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName3
        '
        Me.txtKintaiName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName3.Location = New System.Drawing.Point(204, 6)
        Me.txtKintaiName3.MaxLength = 10
        Me.txtKintaiName3.Name = "txtKintaiName3"
        Me.txtKintaiName3.ReadOnly = True
        Me.txtKintaiName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName3.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName3.TabIndex = 31
        Me.txtKintaiName3.TabStop = False
        Me.txtKintaiName3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName2
        '
        Me.txtKintaiName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName2.Location = New System.Drawing.Point(131, 6)
        Me.txtKintaiName2.MaxLength = 10
        Me.txtKintaiName2.Name = "txtKintaiName2"
        Me.txtKintaiName2.ReadOnly = True
        Me.txtKintaiName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName2.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName2.TabIndex = 21
        Me.txtKintaiName2.TabStop = False
        Me.txtKintaiName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName1
        '
        Me.txtKintaiName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName1.Location = New System.Drawing.Point(58, 6)
        Me.txtKintaiName1.MaxLength = 10
        Me.txtKintaiName1.Name = "txtKintaiName1"
        Me.txtKintaiName1.ReadOnly = True
        Me.txtKintaiName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKintaiName1.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName1.TabIndex = 11
        Me.txtKintaiName1.TabStop = False
        Me.txtKintaiName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKintaiName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKintai
        '
        appearance156.TextHAlignAsString = "Center"
        appearance156.TextVAlignAsString = "Middle"
        Me.lblKintai.Appearance = appearance156
        Me.lblKintai.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKintai.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblKintai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKintai.Location = New System.Drawing.Point(26, 6)
        Me.lblKintai.Name = "lblKintai"
        Me.lblKintai.Size = New System.Drawing.Size(32, 121)
        Me.lblKintai.TabIndex = 0
        Me.lblKintai.Text = "勤怠"
        '
        'lbl1
        '
        Me.lbl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl1.Location = New System.Drawing.Point(295, 72)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(40, 16)
        Me.lbl1.TabIndex = 519
        Me.lbl1.Text = "支給"
        '
        'lblShikyubiLabel
        '
        Me.lblShikyubiLabel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiLabel.JustifyFull = True
        Me.lblShikyubiLabel.Location = New System.Drawing.Point(26, 72)
        Me.lblShikyubiLabel.Name = "lblShikyubiLabel"
        Me.lblShikyubiLabel.Size = New System.Drawing.Size(84, 16)
        Me.lblShikyubiLabel.TabIndex = 517
        Me.lblShikyubiLabel.Text = "支給日"
        '
        'chkJidoTaishogaiFlg
        '
        appearance157.FontData.Name = "ＭＳ ゴシック"
        appearance157.FontData.SizeInPoints = 11.0!
        Me.chkJidoTaishogaiFlg.Appearance = appearance157
        Me.chkJidoTaishogaiFlg.Location = New System.Drawing.Point(846, 90)
        Me.chkJidoTaishogaiFlg.Name = "chkJidoTaishogaiFlg"
        Me.chkJidoTaishogaiFlg.Size = New System.Drawing.Size(128, 20)
        Me.chkJidoTaishogaiFlg.TabIndex = 15
        Me.chkJidoTaishogaiFlg.Text = "一括入力対象外"
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainCode.Format = "aA9"
        Me.txtShainCode.HighlightText = True
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(122, 106)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 18)
        Me.txtShainCode.TabIndex = 13
        Me.txtShainCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'lblShainName
        '
        appearance158.FontData.BoldAsString = "True"
        Me.lblShainName.Appearance = appearance158
        Me.lblShainName.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(182, 106)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(280, 18)
        Me.lblShainName.TabIndex = 502
        '
        'lblBukaName
        '
        Me.lblBukaName.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblBukaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaName.Location = New System.Drawing.Point(192, 130)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(216, 14)
        Me.lblBukaName.TabIndex = 501
        '
        'lblShainCode
        '
        Me.lblShainCode.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.Location = New System.Drawing.Point(22, 106)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(104, 18)
        Me.lblShainCode.TabIndex = 503
        Me.lblShainCode.Text = "社員コード："
        '
        'gpbShainCode
        '
        appearance159.BorderColor = System.Drawing.Color.DarkBlue
        Me.gpbShainCode.Appearance = appearance159
        Me.gpbShainCode.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gpbShainCode.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.gpbShainCode.Location = New System.Drawing.Point(16, 94)
        Me.gpbShainCode.Name = "gpbShainCode"
        Me.gpbShainCode.Size = New System.Drawing.Size(448, 52)
        Me.gpbShainCode.TabIndex = 16
        '
        'lblKoyouKbn
        '
        Me.lblKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn.Location = New System.Drawing.Point(536, 112)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(70, 16)
        Me.lblKoyouKbn.TabIndex = 538
        '
        'lblInputKbn
        '
        Me.lblInputKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputKbn.Location = New System.Drawing.Point(536, 130)
        Me.lblInputKbn.Name = "lblInputKbn"
        Me.lblInputKbn.Size = New System.Drawing.Size(70, 16)
        Me.lblInputKbn.TabIndex = 539
        '
        'optMonth12
        '
        Me.optMonth12.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth12.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth12.Location = New System.Drawing.Point(864, 40)
        Me.optMonth12.Name = "optMonth12"
        Me.optMonth12.Size = New System.Drawing.Size(65, 24)
        Me.optMonth12.TabIndex = 211
        Me.optMonth12.TabStop = True
        Me.optMonth12.Text = "12月"
        Me.optMonth12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth12.UseVisualStyleBackColor = False
        '
        'optMonth11
        '
        Me.optMonth11.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth11.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth11.Location = New System.Drawing.Point(798, 40)
        Me.optMonth11.Name = "optMonth11"
        Me.optMonth11.Size = New System.Drawing.Size(65, 24)
        Me.optMonth11.TabIndex = 210
        Me.optMonth11.TabStop = True
        Me.optMonth11.Text = "11月"
        Me.optMonth11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth11.UseVisualStyleBackColor = False
        '
        'optMonth10
        '
        Me.optMonth10.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth10.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth10.Location = New System.Drawing.Point(732, 40)
        Me.optMonth10.Name = "optMonth10"
        Me.optMonth10.Size = New System.Drawing.Size(65, 24)
        Me.optMonth10.TabIndex = 209
        Me.optMonth10.TabStop = True
        Me.optMonth10.Text = "10月"
        Me.optMonth10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth10.UseVisualStyleBackColor = False
        '
        'optMonth9
        '
        Me.optMonth9.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth9.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth9.Location = New System.Drawing.Point(666, 40)
        Me.optMonth9.Name = "optMonth9"
        Me.optMonth9.Size = New System.Drawing.Size(65, 24)
        Me.optMonth9.TabIndex = 208
        Me.optMonth9.TabStop = True
        Me.optMonth9.Text = "9月"
        Me.optMonth9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth9.UseVisualStyleBackColor = False
        '
        'optMonth8
        '
        Me.optMonth8.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.optMonth8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth8.Location = New System.Drawing.Point(600, 40)
        Me.optMonth8.Name = "optMonth8"
        Me.optMonth8.Size = New System.Drawing.Size(65, 24)
        Me.optMonth8.TabIndex = 207
        Me.optMonth8.TabStop = True
        Me.optMonth8.Text = "8月"
        Me.optMonth8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth8.UseVisualStyleBackColor = False
        '
        'optMonth7
        '
        Me.optMonth7.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth7.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth7.Location = New System.Drawing.Point(534, 40)
        Me.optMonth7.Name = "optMonth7"
        Me.optMonth7.Size = New System.Drawing.Size(65, 24)
        Me.optMonth7.TabIndex = 206
        Me.optMonth7.TabStop = True
        Me.optMonth7.Text = "7月"
        Me.optMonth7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth7.UseVisualStyleBackColor = False
    End Sub

End Class

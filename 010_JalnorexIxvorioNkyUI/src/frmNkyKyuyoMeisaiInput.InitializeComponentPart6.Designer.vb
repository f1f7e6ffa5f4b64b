Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim lblShikyu_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtShikyuName15.Location = New System.Drawing.Point(204, 48)
        Me.txtShikyuName15.MaxLength = 10
        Me.txtShikyuName15.Name = "txtShikyuName15"
        Me.txtShikyuName15.ReadOnly = True
        Me.txtShikyuName15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName15.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName15.TabIndex = 151
        Me.txtShikyuName15.TabStop = False
        Me.txtShikyuName15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName14
        '
        Me.txtShikyuName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName14.Location = New System.Drawing.Point(131, 48)
        Me.txtShikyuName14.MaxLength = 10
        Me.txtShikyuName14.Name = "txtShikyuName14"
        Me.txtShikyuName14.ReadOnly = True
        Me.txtShikyuName14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName14.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName14.TabIndex = 141
        Me.txtShikyuName14.TabStop = False
        Me.txtShikyuName14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName13
        '
        Me.txtShikyuName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName13.Location = New System.Drawing.Point(58, 48)
        Me.txtShikyuName13.MaxLength = 10
        Me.txtShikyuName13.Name = "txtShikyuName13"
        Me.txtShikyuName13.ReadOnly = True
        Me.txtShikyuName13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName13.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName13.TabIndex = 131
        Me.txtShikyuName13.TabStop = False
        Me.txtShikyuName13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode12
        '
        Me.txtShikyucode12.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode12.Format = "9#"
        Me.txtShikyucode12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode12.IsAddToZero = True
        Me.txtShikyucode12.Location = New System.Drawing.Point(861, 24)
        Me.txtShikyucode12.MaxLength = 11
        Me.txtShikyucode12.Name = "txtShikyucode12"
        Me.txtShikyucode12.ReadOnly = True
        Me.txtShikyucode12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode12.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode12.TabIndex = 122
        Me.txtShikyucode12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode11
        '
        Me.txtShikyucode11.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode11.Format = "9#"
        Me.txtShikyucode11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode11.IsAddToZero = True
        Me.txtShikyucode11.Location = New System.Drawing.Point(788, 24)
        Me.txtShikyucode11.MaxLength = 11
        Me.txtShikyucode11.Name = "txtShikyucode11"
        Me.txtShikyucode11.ReadOnly = True
        Me.txtShikyucode11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode11.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode11.TabIndex = 112
        Me.txtShikyucode11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode10
        '
        Me.txtShikyucode10.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode10.Format = "9#"
        Me.txtShikyucode10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode10.IsAddToZero = True
        Me.txtShikyucode10.Location = New System.Drawing.Point(715, 24)
        Me.txtShikyucode10.MaxLength = 11
        Me.txtShikyucode10.Name = "txtShikyucode10"
        Me.txtShikyucode10.ReadOnly = True
        Me.txtShikyucode10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode10.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode10.TabIndex = 102
        Me.txtShikyucode10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuCode9
        '
        Me.txtShikyuCode9.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyuCode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode9.Format = "9#"
        Me.txtShikyuCode9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode9.IsAddToZero = True
        Me.txtShikyuCode9.Location = New System.Drawing.Point(642, 24)
        Me.txtShikyuCode9.MaxLength = 11
        Me.txtShikyuCode9.Name = "txtShikyuCode9"
        Me.txtShikyuCode9.ReadOnly = True
        Me.txtShikyuCode9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode9.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode9.TabIndex = 92
        Me.txtShikyuCode9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode8
        '
        Me.txtShikyucode8.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode8.Format = "9#"
        Me.txtShikyucode8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode8.IsAddToZero = True
        Me.txtShikyucode8.Location = New System.Drawing.Point(569, 24)
        Me.txtShikyucode8.MaxLength = 11
        Me.txtShikyucode8.Name = "txtShikyucode8"
        Me.txtShikyucode8.ReadOnly = True
        Me.txtShikyucode8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode8.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode8.TabIndex = 82
        Me.txtShikyucode8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode7
        '
        Me.txtShikyucode7.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode7.Format = "9#"
        Me.txtShikyucode7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode7.IsAddToZero = True
        Me.txtShikyucode7.Location = New System.Drawing.Point(496, 24)
        Me.txtShikyucode7.MaxLength = 11
        Me.txtShikyucode7.Name = "txtShikyucode7"
        Me.txtShikyucode7.ReadOnly = True
        Me.txtShikyucode7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode7.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode7.TabIndex = 72
        Me.txtShikyucode7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode6
        '
        Me.txtShikyucode6.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode6.Format = "9#"
        Me.txtShikyucode6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode6.IsAddToZero = True
        Me.txtShikyucode6.Location = New System.Drawing.Point(423, 24)
        Me.txtShikyucode6.MaxLength = 11
        Me.txtShikyucode6.Name = "txtShikyucode6"
        Me.txtShikyucode6.ReadOnly = True
        Me.txtShikyucode6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode6.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode6.TabIndex = 62
        Me.txtShikyucode6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuCode5
        '
        Me.txtShikyuCode5.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyuCode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode5.Format = "9#"
        Me.txtShikyuCode5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode5.IsAddToZero = True
        Me.txtShikyuCode5.Location = New System.Drawing.Point(350, 24)
        Me.txtShikyuCode5.MaxLength = 11
        Me.txtShikyuCode5.Name = "txtShikyuCode5"
        Me.txtShikyuCode5.ReadOnly = True
        Me.txtShikyuCode5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode5.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode5.TabIndex = 52
        Me.txtShikyuCode5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode4
        '
        Me.txtShikyucode4.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode4.Format = "9#"
        Me.txtShikyucode4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode4.IsAddToZero = True
        Me.txtShikyucode4.Location = New System.Drawing.Point(277, 24)
        Me.txtShikyucode4.MaxLength = 11
        Me.txtShikyucode4.Name = "txtShikyucode4"
        Me.txtShikyucode4.ReadOnly = True
        Me.txtShikyucode4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode4.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode4.TabIndex = 42
        Me.txtShikyucode4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuCode3
        '
        Me.txtShikyuCode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyuCode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode3.Format = "9#"
        Me.txtShikyuCode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode3.IsAddToZero = True
        Me.txtShikyuCode3.Location = New System.Drawing.Point(204, 24)
        Me.txtShikyuCode3.MaxLength = 11
        Me.txtShikyuCode3.Name = "txtShikyuCode3"
        Me.txtShikyuCode3.ReadOnly = True
        Me.txtShikyuCode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode3.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode3.TabIndex = 32
        Me.txtShikyuCode3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuCode2
        '
        Me.txtShikyuCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyuCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode2.Format = "9#"
        Me.txtShikyuCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode2.IsAddToZero = True
        Me.txtShikyuCode2.Location = New System.Drawing.Point(131, 24)
        Me.txtShikyuCode2.MaxLength = 11
        Me.txtShikyuCode2.Name = "txtShikyuCode2"
        Me.txtShikyuCode2.ReadOnly = True
        Me.txtShikyuCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode2.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode2.TabIndex = 22
        Me.txtShikyuCode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyucode1
        '
        Me.txtShikyucode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.Never
        Me.txtShikyucode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode1.Format = "9#"
        Me.txtShikyucode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode1.IsAddToZero = True
        Me.txtShikyucode1.Location = New System.Drawing.Point(58, 24)
        Me.txtShikyucode1.MaxLength = 11
        Me.txtShikyucode1.Name = "txtShikyucode1"
        Me.txtShikyucode1.ReadOnly = True
        Me.txtShikyucode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode1.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode1.TabIndex = 12
        Me.txtShikyucode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName12
        '
        Me.txtShikyuName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName12.Location = New System.Drawing.Point(861, 6)
        Me.txtShikyuName12.MaxLength = 10
        Me.txtShikyuName12.Name = "txtShikyuName12"
        Me.txtShikyuName12.ReadOnly = True
        Me.txtShikyuName12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName12.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName12.TabIndex = 121
        Me.txtShikyuName12.TabStop = False
        Me.txtShikyuName12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName11
        '
        Me.txtShikyuName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName11.Location = New System.Drawing.Point(788, 6)
        Me.txtShikyuName11.MaxLength = 10
        Me.txtShikyuName11.Name = "txtShikyuName11"
        Me.txtShikyuName11.ReadOnly = True
        Me.txtShikyuName11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName11.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName11.TabIndex = 111
        Me.txtShikyuName11.TabStop = False
        Me.txtShikyuName11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName10
        '
        Me.txtShikyuName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName10.Location = New System.Drawing.Point(715, 6)
        Me.txtShikyuName10.MaxLength = 10
        Me.txtShikyuName10.Name = "txtShikyuName10"
        Me.txtShikyuName10.ReadOnly = True
        Me.txtShikyuName10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName10.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName10.TabIndex = 101
        Me.txtShikyuName10.TabStop = False
        Me.txtShikyuName10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName9
        '
        Me.txtShikyuName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName9.Location = New System.Drawing.Point(642, 6)
        Me.txtShikyuName9.MaxLength = 10
        Me.txtShikyuName9.Name = "txtShikyuName9"
        Me.txtShikyuName9.ReadOnly = True
        Me.txtShikyuName9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName9.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName9.TabIndex = 91
        Me.txtShikyuName9.TabStop = False
        Me.txtShikyuName9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName8
        '
        Me.txtShikyuName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName8.Location = New System.Drawing.Point(569, 6)
        Me.txtShikyuName8.MaxLength = 10
        Me.txtShikyuName8.Name = "txtShikyuName8"
        Me.txtShikyuName8.ReadOnly = True
        Me.txtShikyuName8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName8.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName8.TabIndex = 81
        Me.txtShikyuName8.TabStop = False
        Me.txtShikyuName8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName7
        '
        Me.txtShikyuName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName7.Location = New System.Drawing.Point(496, 6)
        Me.txtShikyuName7.MaxLength = 10
        Me.txtShikyuName7.Name = "txtShikyuName7"
        Me.txtShikyuName7.ReadOnly = True
        Me.txtShikyuName7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName7.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName7.TabIndex = 71
        Me.txtShikyuName7.TabStop = False
        Me.txtShikyuName7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName6
        '
        Me.txtShikyuName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName6.Location = New System.Drawing.Point(423, 6)
        Me.txtShikyuName6.MaxLength = 10
        Me.txtShikyuName6.Name = "txtShikyuName6"
        Me.txtShikyuName6.ReadOnly = True
        Me.txtShikyuName6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName6.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName6.TabIndex = 61
        Me.txtShikyuName6.TabStop = False
        Me.txtShikyuName6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName5
        '
        Me.txtShikyuName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName5.Location = New System.Drawing.Point(350, 6)
        Me.txtShikyuName5.MaxLength = 10
        Me.txtShikyuName5.Name = "txtShikyuName5"
        Me.txtShikyuName5.ReadOnly = True
        Me.txtShikyuName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName5.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName5.TabIndex = 51
        Me.txtShikyuName5.TabStop = False
        Me.txtShikyuName5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName4
        '
        Me.txtShikyuName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName4.Location = New System.Drawing.Point(277, 6)
        Me.txtShikyuName4.MaxLength = 10
        Me.txtShikyuName4.Name = "txtShikyuName4"
        Me.txtShikyuName4.ReadOnly = True
        Me.txtShikyuName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName4.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName4.TabIndex = 41
        Me.txtShikyuName4.TabStop = False
        Me.txtShikyuName4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName3
        '
        Me.txtShikyuName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName3.Location = New System.Drawing.Point(204, 6)
        Me.txtShikyuName3.MaxLength = 10
        Me.txtShikyuName3.Name = "txtShikyuName3"
        Me.txtShikyuName3.ReadOnly = True
        Me.txtShikyuName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName3.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName3.TabIndex = 31
        Me.txtShikyuName3.TabStop = False
        Me.txtShikyuName3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName2
        '
        Me.txtShikyuName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName2.Location = New System.Drawing.Point(131, 6)
        Me.txtShikyuName2.MaxLength = 10
        Me.txtShikyuName2.Name = "txtShikyuName2"
        Me.txtShikyuName2.ReadOnly = True
        Me.txtShikyuName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName2.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName2.TabIndex = 21
        Me.txtShikyuName2.TabStop = False
        Me.txtShikyuName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtShikyuName1
        '
        Me.txtShikyuName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName1.Location = New System.Drawing.Point(58, 6)
        Me.txtShikyuName1.MaxLength = 10
        Me.txtShikyuName1.Name = "txtShikyuName1"
        Me.txtShikyuName1.ReadOnly = True
        Me.txtShikyuName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName1.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName1.TabIndex = 11
        Me.txtShikyuName1.TabStop = False
        Me.txtShikyuName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'lblShikyu
        '
        lblShikyu_Appearance.TextHAlignAsString = "Center"
        lblShikyu_Appearance.TextVAlignAsString = "Middle"
        Me.lblShikyu.Appearance = lblShikyu_Appearance
        Me.lblShikyu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyu.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblShikyu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyu.Location = New System.Drawing.Point(26, 6)
        Me.lblShikyu.Name = "lblShikyu"
        Me.lblShikyu.Size = New System.Drawing.Size(32, 81)
        Me.lblShikyu.TabIndex = 0
        Me.lblShikyu.Text = "支給"
        '
        'gpbKintai
        '
        Me.gpbKintai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKintai.Controls.Add(Me.pnlKaniKintai1)
        Me.gpbKintai.Controls.Add(Me.pnlKaniKintai2)
        Me.gpbKintai.Controls.Add(Me.pnlKaniKintai3)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode31)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode32)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode33)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode34)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode35)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode36)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName36)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName35)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName34)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName33)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName32)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName31)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode30)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode29)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode28)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode27)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode26)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode25)
    End Sub

End Class

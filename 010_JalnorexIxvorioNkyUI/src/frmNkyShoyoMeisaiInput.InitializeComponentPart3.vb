Imports Infragistics.Win
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShoyoMeisaiInput
    Inherits frmNkyBase

    ''' <summary>
    ''' デザイン関連メソッド
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'gpbShikyu
        '
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode4)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode3)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode2)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode1)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName5)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName4)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName3)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName2)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName1)
        Me.gpbShikyu.Controls.Add(Me.lblShikyu)
        Me.gpbShikyu.Location = New System.Drawing.Point(24, 160)
        Me.gpbShikyu.Name = "gpbShikyu"
        Me.gpbShikyu.Size = New System.Drawing.Size(568, 128)
        Me.gpbShikyu.TabIndex = 11
        '
        'txtShikyucode6
        '
        Me.txtShikyucode6.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode6.Format = "9#"
        Me.txtShikyucode6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode6.IsAddToZero = True
        Me.txtShikyucode6.Location = New System.Drawing.Point(58, 86)
        Me.txtShikyucode6.MaxLength = 11
        Me.txtShikyucode6.Name = "txtShikyucode6"
        Me.txtShikyucode6.ReadOnly = True
        Me.txtShikyucode6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode6.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode6.TabIndex = 62
        Me.txtShikyucode6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode7
        '
        Me.txtShikyucode7.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode7.Format = "9#"
        Me.txtShikyucode7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode7.IsAddToZero = True
        Me.txtShikyucode7.Location = New System.Drawing.Point(139, 86)
        Me.txtShikyucode7.MaxLength = 11
        Me.txtShikyucode7.Name = "txtShikyucode7"
        Me.txtShikyucode7.ReadOnly = True
        Me.txtShikyucode7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode7.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode7.TabIndex = 72
        Me.txtShikyucode7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode8
        '
        Me.txtShikyucode8.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode8.Format = "9#"
        Me.txtShikyucode8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode8.IsAddToZero = True
        Me.txtShikyucode8.Location = New System.Drawing.Point(220, 86)
        Me.txtShikyucode8.MaxLength = 11
        Me.txtShikyucode8.Name = "txtShikyucode8"
        Me.txtShikyucode8.ReadOnly = True
        Me.txtShikyucode8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode8.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode8.TabIndex = 82
        Me.txtShikyucode8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode9
        '
        Me.txtShikyucode9.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode9.Format = "9#"
        Me.txtShikyucode9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode9.IsAddToZero = True
        Me.txtShikyucode9.Location = New System.Drawing.Point(301, 86)
        Me.txtShikyucode9.MaxLength = 11
        Me.txtShikyucode9.Name = "txtShikyucode9"
        Me.txtShikyucode9.ReadOnly = True
        Me.txtShikyucode9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode9.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode9.TabIndex = 92
        Me.txtShikyucode9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode10
        '
        Me.txtShikyuCode10.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyuCode10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuCode10.Format = "9#"
        Me.txtShikyuCode10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode10.IsAddToZero = True
        Me.txtShikyuCode10.Location = New System.Drawing.Point(382, 86)
        Me.txtShikyuCode10.MaxLength = 11
        Me.txtShikyuCode10.Name = "txtShikyuCode10"
        Me.txtShikyuCode10.ReadOnly = True
        Me.txtShikyuCode10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyuCode10.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuCode10.TabIndex = 102
        Me.txtShikyuCode10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyuCode10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode11
        '
        Me.txtShikyucode11.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode11.BackColor = System.Drawing.SystemColors.Window
        Me.txtShikyucode11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode11.Format = "9#"
        Me.txtShikyucode11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode11.Location = New System.Drawing.Point(463, 86)
        Me.txtShikyucode11.MaxLength = 11
        Me.txtShikyucode11.Name = "txtShikyucode11"
        Me.txtShikyucode11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode11.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode11.TabIndex = 112
        Me.txtShikyucode11.TabStop = False
        Me.txtShikyucode11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyucode11.UseOverWrite = False
        '
        'txtShikyuName11
        '
        Me.txtShikyuName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShikyuName11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName11.Location = New System.Drawing.Point(463, 65)
        Me.txtShikyuName11.Name = "txtShikyuName11"
        Me.txtShikyuName11.ReadOnly = True
        Me.txtShikyuName11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName11.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName11.TabIndex = 111
        Me.txtShikyuName11.TabStop = False
        Me.txtShikyuName11.Text = "総支給額"
        Me.txtShikyuName11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName10
        '
        Me.txtShikyuName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName10.Location = New System.Drawing.Point(382, 65)
        Me.txtShikyuName10.Name = "txtShikyuName10"
        Me.txtShikyuName10.ReadOnly = True
        Me.txtShikyuName10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName10.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName10.TabIndex = 101
        Me.txtShikyuName10.TabStop = False
        Me.txtShikyuName10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName9
        '
        Me.txtShikyuName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName9.Location = New System.Drawing.Point(301, 65)
        Me.txtShikyuName9.Name = "txtShikyuName9"
        Me.txtShikyuName9.ReadOnly = True
        Me.txtShikyuName9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName9.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName9.TabIndex = 91
        Me.txtShikyuName9.TabStop = False
        Me.txtShikyuName9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName8
        '
        Me.txtShikyuName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName8.Location = New System.Drawing.Point(220, 65)
        Me.txtShikyuName8.Name = "txtShikyuName8"
        Me.txtShikyuName8.ReadOnly = True
        Me.txtShikyuName8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName8.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName8.TabIndex = 81
        Me.txtShikyuName8.TabStop = False
        Me.txtShikyuName8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName7
        '
        Me.txtShikyuName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName7.Location = New System.Drawing.Point(139, 65)
        Me.txtShikyuName7.Name = "txtShikyuName7"
        Me.txtShikyuName7.ReadOnly = True
        Me.txtShikyuName7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName7.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName7.TabIndex = 71
        Me.txtShikyuName7.TabStop = False
        Me.txtShikyuName7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName6
        '
        Me.txtShikyuName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName6.Location = New System.Drawing.Point(58, 65)
        Me.txtShikyuName6.Name = "txtShikyuName6"
        Me.txtShikyuName6.ReadOnly = True
        Me.txtShikyuName6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName6.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName6.TabIndex = 61
        Me.txtShikyuName6.TabStop = False
        Me.txtShikyuName6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode5
        '
        Me.txtShikyucode5.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode5.Format = "9#"
        Me.txtShikyucode5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode5.IsAddToZero = True
        Me.txtShikyucode5.Location = New System.Drawing.Point(382, 38)
        Me.txtShikyucode5.MaxLength = 11
        Me.txtShikyucode5.Name = "txtShikyucode5"
        Me.txtShikyucode5.ReadOnly = True
        Me.txtShikyucode5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode5.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode5.TabIndex = 52
        Me.txtShikyucode5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode4
        '
        Me.txtShikyuCode4.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyuCode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuCode4.Format = "9#"
        Me.txtShikyuCode4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode4.IsAddToZero = True
        Me.txtShikyuCode4.Location = New System.Drawing.Point(301, 38)
        Me.txtShikyuCode4.MaxLength = 11
        Me.txtShikyuCode4.Name = "txtShikyuCode4"
        Me.txtShikyuCode4.ReadOnly = True
        Me.txtShikyuCode4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyuCode4.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuCode4.TabIndex = 42
        Me.txtShikyuCode4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyuCode4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode3
        '
        Me.txtShikyucode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode3.Format = "9#"
        Me.txtShikyucode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode3.IsAddToZero = True
        Me.txtShikyucode3.Location = New System.Drawing.Point(220, 38)
        Me.txtShikyucode3.MaxLength = 11
        Me.txtShikyucode3.Name = "txtShikyucode3"
        Me.txtShikyucode3.ReadOnly = True
        Me.txtShikyucode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode3.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode3.TabIndex = 32
        Me.txtShikyucode3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode2
        '
        Me.txtShikyucode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode2.Format = "9#"
        Me.txtShikyucode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode2.IsAddToZero = True
        Me.txtShikyucode2.Location = New System.Drawing.Point(139, 38)
        Me.txtShikyucode2.MaxLength = 11
        Me.txtShikyucode2.Name = "txtShikyucode2"
        Me.txtShikyucode2.ReadOnly = True
        Me.txtShikyucode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode2.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode2.TabIndex = 22
        Me.txtShikyucode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode1
        '
        Me.txtShikyucode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShikyucode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyucode1.Format = "9#"
        Me.txtShikyucode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode1.IsAddToZero = True
        Me.txtShikyucode1.Location = New System.Drawing.Point(58, 38)
        Me.txtShikyucode1.MaxLength = 11
        Me.txtShikyucode1.Name = "txtShikyucode1"
        Me.txtShikyucode1.ReadOnly = True
        Me.txtShikyucode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtShikyucode1.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyucode1.TabIndex = 12
        Me.txtShikyucode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtShikyucode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName5
        '
        Me.txtShikyuName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName5.Location = New System.Drawing.Point(382, 17)
        Me.txtShikyuName5.MaxLength = 10
        Me.txtShikyuName5.Name = "txtShikyuName5"
        Me.txtShikyuName5.ReadOnly = True
        Me.txtShikyuName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName5.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName5.TabIndex = 51
        Me.txtShikyuName5.TabStop = False
        Me.txtShikyuName5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName4
        '
        Me.txtShikyuName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName4.Location = New System.Drawing.Point(301, 17)
        Me.txtShikyuName4.MaxLength = 10
        Me.txtShikyuName4.Name = "txtShikyuName4"
        Me.txtShikyuName4.ReadOnly = True
        Me.txtShikyuName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName4.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName4.TabIndex = 41
        Me.txtShikyuName4.TabStop = False
        Me.txtShikyuName4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName3
        '
        Me.txtShikyuName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName3.Location = New System.Drawing.Point(220, 17)
        Me.txtShikyuName3.MaxLength = 10
        Me.txtShikyuName3.Name = "txtShikyuName3"
        Me.txtShikyuName3.ReadOnly = True
        Me.txtShikyuName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName3.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName3.TabIndex = 31
        Me.txtShikyuName3.TabStop = False
        Me.txtShikyuName3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName2
        '
        Me.txtShikyuName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName2.Location = New System.Drawing.Point(139, 17)
        Me.txtShikyuName2.MaxLength = 10
        Me.txtShikyuName2.Name = "txtShikyuName2"
        Me.txtShikyuName2.ReadOnly = True
        Me.txtShikyuName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName2.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName2.TabIndex = 21
        Me.txtShikyuName2.TabStop = False
        Me.txtShikyuName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName1
        '
        Me.txtShikyuName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Never, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtShikyuName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName1.Location = New System.Drawing.Point(58, 17)
        Me.txtShikyuName1.MaxLength = 10
        Me.txtShikyuName1.Name = "txtShikyuName1"
        Me.txtShikyuName1.ReadOnly = True
        Me.txtShikyuName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.ShiftTab})
        Me.txtShikyuName1.Size = New System.Drawing.Size(82, 22)
        Me.txtShikyuName1.TabIndex = 11
        Me.txtShikyuName1.TabStop = False
        Me.txtShikyuName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblShikyu
        '
        appearance18.TextHAlignAsString = "Center"
        appearance18.TextVAlignAsString = "Middle"
        Me.lblShikyu.Appearance = appearance18
        Me.lblShikyu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyu.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblShikyu.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyu.Location = New System.Drawing.Point(26, 17)
        Me.lblShikyu.Name = "lblShikyu"
        Me.lblShikyu.Size = New System.Drawing.Size(32, 92)
        Me.lblShikyu.TabIndex = 0
        Me.lblShikyu.Text = "支給"
        '
        'chkJidoTaishogaiFlg
        '
        appearance19.FontData.Name = "ＭＳ ゴシック"
        appearance19.FontData.SizeInPoints = 11.0!
        Me.chkJidoTaishogaiFlg.Appearance = appearance19
        Me.chkJidoTaishogaiFlg.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.chkJidoTaishogaiFlg.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.chkJidoTaishogaiFlg.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkJidoTaishogaiFlg.Location = New System.Drawing.Point(836, 128)
        Me.chkJidoTaishogaiFlg.Name = "chkJidoTaishogaiFlg"
        Me.chkJidoTaishogaiFlg.Size = New System.Drawing.Size(130, 20)
        Me.chkJidoTaishogaiFlg.TabIndex = 8
        Me.chkJidoTaishogaiFlg.TabStop = False
        Me.chkJidoTaishogaiFlg.Text = "一括入力対象外"
        '
        'lblShoyoCount
        '
        Me.lblShoyoCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoCount.Location = New System.Drawing.Point(240, 496)
        Me.lblShoyoCount.Name = "lblShoyoCount"
        Me.lblShoyoCount.Size = New System.Drawing.Size(126, 16)
        Me.lblShoyoCount.TabIndex = 513
        '
        'gpbGensenZeiRitsu
        '
        Me.gpbGensenZeiRitsu.Controls.Add(Me.lblGensenZeiRitsu1)
        Me.gpbGensenZeiRitsu.Controls.Add(Me.lblGensenZeiRitsu2)
        Me.gpbGensenZeiRitsu.Controls.Add(Me.lblShoyoKikan)
        Me.gpbGensenZeiRitsu.Font = New System.Drawing.Font("MS UI Gothic", 11.0!)
        appearance23.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenZeiRitsu.HeaderAppearance = appearance23
        Me.gpbGensenZeiRitsu.Location = New System.Drawing.Point(600, 216)
        Me.gpbGensenZeiRitsu.Name = "gpbGensenZeiRitsu"
        Me.gpbGensenZeiRitsu.Size = New System.Drawing.Size(372, 64)
        Me.gpbGensenZeiRitsu.TabIndex = 517
        Me.gpbGensenZeiRitsu.Text = "給与所得税率より所得税算出"
        '
        'lblGensenZeiRitsu1
        '
        Me.lblGensenZeiRitsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenZeiRitsu1.Location = New System.Drawing.Point(24, 24)
        Me.lblGensenZeiRitsu1.Name = "lblGensenZeiRitsu1"
        Me.lblGensenZeiRitsu1.Size = New System.Drawing.Size(160, 16)
        Me.lblGensenZeiRitsu1.TabIndex = 110
        '
        'lblGensenZeiRitsu2
        '
        Me.lblGensenZeiRitsu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenZeiRitsu2.Location = New System.Drawing.Point(24, 43)
        Me.lblGensenZeiRitsu2.Name = "lblGensenZeiRitsu2"
        Me.lblGensenZeiRitsu2.Size = New System.Drawing.Size(336, 16)
        Me.lblGensenZeiRitsu2.TabIndex = 109
        '
        'lblShoyoKikan
        '
        Me.lblShoyoKikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.lblShoyoKikan.Location = New System.Drawing.Point(228, 24)
        Me.lblShoyoKikan.Name = "lblShoyoKikan"
        Me.lblShoyoKikan.Size = New System.Drawing.Size(132, 16)
        Me.lblShoyoKikan.TabIndex = 541
        '
        'lblKoyouKbn
        '
        Me.lblKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.lblKoyouKbn.Location = New System.Drawing.Point(554, 108)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(82, 16)
        Me.lblKoyouKbn.TabIndex = 540
        '
        'optKai1
        '
        Me.optKai1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai1.Location = New System.Drawing.Point(156, 54)
        Me.optKai1.Name = "optKai1"
        Me.optKai1.Size = New System.Drawing.Size(65, 24)
        Me.optKai1.TabIndex = 200
        Me.optKai1.Text = "1回"
        Me.optKai1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai1.UseVisualStyleBackColor = False
        '
        'optKai2
        '
        Me.optKai2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai2.Location = New System.Drawing.Point(222, 54)
        Me.optKai2.Name = "optKai2"
        Me.optKai2.Size = New System.Drawing.Size(65, 24)
        Me.optKai2.TabIndex = 201
        Me.optKai2.Text = "2回"
        Me.optKai2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai2.UseVisualStyleBackColor = False
        '
        'optKai3
        '
        Me.optKai3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai3.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai3.Location = New System.Drawing.Point(288, 54)
        Me.optKai3.Name = "optKai3"
        Me.optKai3.Size = New System.Drawing.Size(65, 24)
        Me.optKai3.TabIndex = 202
        Me.optKai3.Text = "3回"
        Me.optKai3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai3.UseVisualStyleBackColor = False
        '
        'optKai4
        '
        Me.optKai4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai4.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai4.Location = New System.Drawing.Point(354, 54)
        Me.optKai4.Name = "optKai4"
        Me.optKai4.Size = New System.Drawing.Size(65, 24)
        Me.optKai4.TabIndex = 203
        Me.optKai4.Text = "4回"
        Me.optKai4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai4.UseVisualStyleBackColor = False
        '
        'optKai5
        '
        Me.optKai5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai5.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai5.Location = New System.Drawing.Point(420, 54)
        Me.optKai5.Name = "optKai5"
        Me.optKai5.Size = New System.Drawing.Size(65, 24)
        Me.optKai5.TabIndex = 204
        Me.optKai5.Text = "5回"
        Me.optKai5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai5.UseVisualStyleBackColor = False
        '
        'txtComment
        '
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!)
        Me.txtComment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Phrase
        Me.txtComment.IsScaleChanging = False
    End Sub

End Class

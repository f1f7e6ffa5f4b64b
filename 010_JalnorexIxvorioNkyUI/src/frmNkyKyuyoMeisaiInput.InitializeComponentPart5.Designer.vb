Partial Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtKojoName1
        '
        Me.txtKojoName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName1.Location = New System.Drawing.Point(58, 8)
        Me.txtKojoName1.MaxLength = 10
        Me.txtKojoName1.Name = "txtKojoName1"
        Me.txtKojoName1.ReadOnly = True
        Me.txtKojoName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName1.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName1.TabIndex = 11
        Me.txtKojoName1.TabStop = False
        Me.txtKojoName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKojo
        '
        appearance60.TextHAlignAsString = "Center"
        appearance60.TextVAlignAsString = "Middle"
        Me.lblKojo.Appearance = appearance60
        Me.lblKojo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKojo.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojo.Location = New System.Drawing.Point(26, 8)
        Me.lblKojo.Name = "lblKojo"
        Me.lblKojo.Size = New System.Drawing.Size(32, 127)
        Me.lblKojo.TabIndex = 0
        Me.lblKojo.Text = "控除"
        '
        'txtKojoCode10
        '
        Me.txtKojoCode10.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKojoCode10.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode10.Location = New System.Drawing.Point(728, 27)
        Me.txtKojoCode10.MaxLength = 11
        Me.txtKojoCode10.Name = "txtKojoCode10"
        Me.txtKojoCode10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode10.Size = New System.Drawing.Size(33, 20)
        Me.txtKojoCode10.TabIndex = 102
        Me.txtKojoCode10.TabStop = False
        Me.txtKojoCode10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtKojoCode10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode10.UseOverWrite = False
        '
        'txtKojoName10
        '
        Me.txtKojoName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName10.Location = New System.Drawing.Point(728, 8)
        Me.txtKojoName10.MaxLength = 10
        Me.txtKojoName10.Name = "txtKojoName10"
        Me.txtKojoName10.ReadOnly = True
        Me.txtKojoName10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName10.Size = New System.Drawing.Size(33, 20)
        Me.txtKojoName10.TabIndex = 101
        Me.txtKojoName10.TabStop = False
        Me.txtKojoName10.Text = "扶養"
        Me.txtKojoName10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbShikyu
        '
        Me.gpbShikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbShikyu.Controls.Add(Me.pnlKaniShikyu2)
        Me.gpbShikyu.Controls.Add(Me.pnlKaniShikyu1)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode13)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode14)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode15)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode16)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode17)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode18)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode19)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode20)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode21)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode22)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode23)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode24)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName24)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName23)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName22)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName21)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName20)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName19)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName18)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName17)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName16)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName15)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName14)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName13)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode12)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode11)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode10)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode9)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode8)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode7)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode6)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode5)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode4)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode3)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode2)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode1)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName12)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName11)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName10)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName9)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName8)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName7)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName6)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName5)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName4)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName3)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName2)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName1)
        Me.gpbShikyu.Controls.Add(Me.lblShikyu)
        Me.gpbShikyu.Location = New System.Drawing.Point(16, 278)
        Me.gpbShikyu.Name = "gpbShikyu"
        Me.gpbShikyu.Size = New System.Drawing.Size(960, 96)
        Me.gpbShikyu.TabIndex = 19
        '
        'pnlKaniShikyu2
        '
        Me.pnlKaniShikyu2.Location = New System.Drawing.Point(716, 48)
        Me.pnlKaniShikyu2.Name = "pnlKaniShikyu2"
        Me.pnlKaniShikyu2.Size = New System.Drawing.Size(145, 39)
        Me.pnlKaniShikyu2.TabIndex = 244
        Me.pnlKaniShikyu2.Visible = False
        '
        'pnlKaniShikyu1
        '
        Me.pnlKaniShikyu1.Location = New System.Drawing.Point(789, 6)
        Me.pnlKaniShikyu1.Name = "pnlKaniShikyu1"
        Me.pnlKaniShikyu1.Size = New System.Drawing.Size(148, 38)
        Me.pnlKaniShikyu1.TabIndex = 243
        Me.pnlKaniShikyu1.Visible = False
        '
        'txtShikyuCode13
        '
        Me.txtShikyuCode13.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode13.Format = "9#"
        Me.txtShikyuCode13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode13.IsAddToZero = True
        Me.txtShikyuCode13.Location = New System.Drawing.Point(58, 67)
        Me.txtShikyuCode13.MaxLength = 11
        Me.txtShikyuCode13.Name = "txtShikyuCode13"
        Me.txtShikyuCode13.ReadOnly = True
        Me.txtShikyuCode13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode13.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode13.TabIndex = 132
        Me.txtShikyuCode13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode14
        '
        Me.txtShikyucode14.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyucode14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode14.Format = "9#"
        Me.txtShikyucode14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode14.IsAddToZero = True
        Me.txtShikyucode14.Location = New System.Drawing.Point(131, 67)
        Me.txtShikyucode14.MaxLength = 11
        Me.txtShikyucode14.Name = "txtShikyucode14"
        Me.txtShikyucode14.ReadOnly = True
        Me.txtShikyucode14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode14.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode14.TabIndex = 142
        Me.txtShikyucode14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode15
        '
        Me.txtShikyuCode15.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode15.Format = "9#"
        Me.txtShikyuCode15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode15.IsAddToZero = True
        Me.txtShikyuCode15.Location = New System.Drawing.Point(204, 67)
        Me.txtShikyuCode15.MaxLength = 11
        Me.txtShikyuCode15.Name = "txtShikyuCode15"
        Me.txtShikyuCode15.ReadOnly = True
        Me.txtShikyuCode15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode15.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode15.TabIndex = 152
        Me.txtShikyuCode15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode16
        '
        Me.txtShikyucode16.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyucode16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode16.Format = "9#"
        Me.txtShikyucode16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode16.IsAddToZero = True
        Me.txtShikyucode16.Location = New System.Drawing.Point(277, 67)
        Me.txtShikyucode16.MaxLength = 11
        Me.txtShikyucode16.Name = "txtShikyucode16"
        Me.txtShikyucode16.ReadOnly = True
        Me.txtShikyucode16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode16.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode16.TabIndex = 162
        Me.txtShikyucode16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode17
        '
        Me.txtShikyuCode17.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode17.Format = "9#"
        Me.txtShikyuCode17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode17.IsAddToZero = True
        Me.txtShikyuCode17.Location = New System.Drawing.Point(350, 67)
        Me.txtShikyuCode17.MaxLength = 11
        Me.txtShikyuCode17.Name = "txtShikyuCode17"
        Me.txtShikyuCode17.ReadOnly = True
        Me.txtShikyuCode17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode17.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode17.TabIndex = 172
        Me.txtShikyuCode17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode18
        '
        Me.txtShikyuCode18.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode18.Format = "9#"
        Me.txtShikyuCode18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode18.IsAddToZero = True
        Me.txtShikyuCode18.Location = New System.Drawing.Point(423, 67)
        Me.txtShikyuCode18.MaxLength = 11
        Me.txtShikyuCode18.Name = "txtShikyuCode18"
        Me.txtShikyuCode18.ReadOnly = True
        Me.txtShikyuCode18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode18.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode18.TabIndex = 182
        Me.txtShikyuCode18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode19
        '
        Me.txtShikyucode19.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyucode19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode19.Format = "9#"
        Me.txtShikyucode19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode19.IsAddToZero = True
        Me.txtShikyucode19.Location = New System.Drawing.Point(496, 67)
        Me.txtShikyucode19.MaxLength = 11
        Me.txtShikyucode19.Name = "txtShikyucode19"
        Me.txtShikyucode19.ReadOnly = True
        Me.txtShikyucode19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode19.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode19.TabIndex = 192
        Me.txtShikyucode19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyucode20
        '
        Me.txtShikyucode20.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyucode20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyucode20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyucode20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyucode20.Format = "9#"
        Me.txtShikyucode20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyucode20.IsAddToZero = True
        Me.txtShikyucode20.Location = New System.Drawing.Point(569, 67)
        Me.txtShikyucode20.MaxLength = 11
        Me.txtShikyucode20.Name = "txtShikyucode20"
        Me.txtShikyucode20.ReadOnly = True
        Me.txtShikyucode20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyucode20.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyucode20.TabIndex = 202
        Me.txtShikyucode20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyucode20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode21
        '
        Me.txtShikyuCode21.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode21.Format = "9#"
        Me.txtShikyuCode21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode21.IsAddToZero = True
        Me.txtShikyuCode21.Location = New System.Drawing.Point(642, 67)
        Me.txtShikyuCode21.MaxLength = 11
        Me.txtShikyuCode21.Name = "txtShikyuCode21"
        Me.txtShikyuCode21.ReadOnly = True
        Me.txtShikyuCode21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode21.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode21.TabIndex = 212
        Me.txtShikyuCode21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode22
        '
        Me.txtShikyuCode22.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode22.Format = "9#"
        Me.txtShikyuCode22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode22.IsAddToZero = True
        Me.txtShikyuCode22.Location = New System.Drawing.Point(715, 67)
        Me.txtShikyuCode22.MaxLength = 11
        Me.txtShikyuCode22.Name = "txtShikyuCode22"
        Me.txtShikyuCode22.ReadOnly = True
        Me.txtShikyuCode22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode22.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode22.TabIndex = 222
        Me.txtShikyuCode22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode23
        '
        Me.txtShikyuCode23.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuCode23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode23.Format = "9#"
        Me.txtShikyuCode23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode23.IsAddToZero = True
        Me.txtShikyuCode23.Location = New System.Drawing.Point(788, 67)
        Me.txtShikyuCode23.MaxLength = 11
        Me.txtShikyuCode23.Name = "txtShikyuCode23"
        Me.txtShikyuCode23.ReadOnly = True
        Me.txtShikyuCode23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode23.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode23.TabIndex = 232
        Me.txtShikyuCode23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuCode24
        '
        Me.txtShikyuCode24.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtShikyuCode24.BackColor = System.Drawing.SystemColors.Window
        Me.txtShikyuCode24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuCode24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuCode24.Format = "9#"
        Me.txtShikyuCode24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuCode24.Location = New System.Drawing.Point(861, 67)
        Me.txtShikyuCode24.MaxLength = 11
        Me.txtShikyuCode24.Name = "txtShikyuCode24"
        Me.txtShikyuCode24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtShikyuCode24.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuCode24.TabIndex = 242
        Me.txtShikyuCode24.TabStop = False
        Me.txtShikyuCode24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyuCode24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyuCode24.UseOverWrite = False
        '
        'txtShikyuName24
        '
        Me.txtShikyuName24.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShikyuName24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName24.Location = New System.Drawing.Point(861, 48)
        Me.txtShikyuName24.MaxLength = 10
        Me.txtShikyuName24.Name = "txtShikyuName24"
        Me.txtShikyuName24.ReadOnly = True
        Me.txtShikyuName24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName24.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName24.TabIndex = 241
        Me.txtShikyuName24.TabStop = False
        Me.txtShikyuName24.Text = "総支給額"
        Me.txtShikyuName24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName23
        '
        Me.txtShikyuName23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName23.Location = New System.Drawing.Point(788, 48)
        Me.txtShikyuName23.MaxLength = 10
        Me.txtShikyuName23.Name = "txtShikyuName23"
        Me.txtShikyuName23.ReadOnly = True
        Me.txtShikyuName23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName23.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName23.TabIndex = 231
        Me.txtShikyuName23.TabStop = False
        Me.txtShikyuName23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName22
        '
        Me.txtShikyuName22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName22.Location = New System.Drawing.Point(715, 48)
        Me.txtShikyuName22.MaxLength = 10
        Me.txtShikyuName22.Name = "txtShikyuName22"
        Me.txtShikyuName22.ReadOnly = True
        Me.txtShikyuName22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName22.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName22.TabIndex = 221
        Me.txtShikyuName22.TabStop = False
        Me.txtShikyuName22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName21
        '
        Me.txtShikyuName21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName21.Location = New System.Drawing.Point(642, 48)
        Me.txtShikyuName21.MaxLength = 10
        Me.txtShikyuName21.Name = "txtShikyuName21"
        Me.txtShikyuName21.ReadOnly = True
        Me.txtShikyuName21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName21.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName21.TabIndex = 211
        Me.txtShikyuName21.TabStop = False
        Me.txtShikyuName21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName20
        '
        Me.txtShikyuName20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName20.Location = New System.Drawing.Point(569, 48)
        Me.txtShikyuName20.MaxLength = 10
        Me.txtShikyuName20.Name = "txtShikyuName20"
        Me.txtShikyuName20.ReadOnly = True
        Me.txtShikyuName20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName20.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName20.TabIndex = 201
        Me.txtShikyuName20.TabStop = False
        Me.txtShikyuName20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName19
        '
        Me.txtShikyuName19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName19.Location = New System.Drawing.Point(496, 48)
        Me.txtShikyuName19.MaxLength = 10
        Me.txtShikyuName19.Name = "txtShikyuName19"
        Me.txtShikyuName19.ReadOnly = True
        Me.txtShikyuName19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName19.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName19.TabIndex = 191
        Me.txtShikyuName19.TabStop = False
        Me.txtShikyuName19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName18
        '
        Me.txtShikyuName18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName18.Location = New System.Drawing.Point(423, 48)
        Me.txtShikyuName18.MaxLength = 10
        Me.txtShikyuName18.Name = "txtShikyuName18"
        Me.txtShikyuName18.ReadOnly = True
        Me.txtShikyuName18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName18.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName18.TabIndex = 181
        Me.txtShikyuName18.TabStop = False
        Me.txtShikyuName18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName17
        '
        Me.txtShikyuName17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName17.Location = New System.Drawing.Point(350, 48)
        Me.txtShikyuName17.MaxLength = 10
        Me.txtShikyuName17.Name = "txtShikyuName17"
        Me.txtShikyuName17.ReadOnly = True
        Me.txtShikyuName17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName17.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName17.TabIndex = 171
        Me.txtShikyuName17.TabStop = False
        Me.txtShikyuName17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName16
        '
        Me.txtShikyuName16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShikyuName16.Location = New System.Drawing.Point(277, 48)
        Me.txtShikyuName16.MaxLength = 10
        Me.txtShikyuName16.Name = "txtShikyuName16"
        Me.txtShikyuName16.ReadOnly = True
        Me.txtShikyuName16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuName16.Size = New System.Drawing.Size(74, 20)
        Me.txtShikyuName16.TabIndex = 161
        Me.txtShikyuName16.TabStop = False
        Me.txtShikyuName16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShikyuName16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShikyuName15
        '
        Me.txtShikyuName15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtShikyuName15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuName15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyuName15.ImeMode = System.Windows.Forms.ImeMode.Disable
    End Sub

End Class

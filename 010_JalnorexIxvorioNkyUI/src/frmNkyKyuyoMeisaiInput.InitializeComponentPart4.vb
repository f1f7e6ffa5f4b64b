Option Strict Off
Option Explicit On

Imports GrapeCity.Win
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

#Region "Windows フォーム デザイナーで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'txtKojoName30
        '
        Me.txtKojoName30.Location = New System.Drawing.Point(569, 96)
        Me.txtKojoName30.MaxLength = 10
        Me.txtKojoName30.Name = "txtKojoName30"
        Me.txtKojoName30.ReadOnly = True
        Me.txtKojoName30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName30.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName30.TabIndex = 301
        Me.txtKojoName30.TabStop = False
        Me.txtKojoName30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName21
        '
        Me.txtKojoName21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName21.Location = New System.Drawing.Point(788, 52)
        Me.txtKojoName21.MaxLength = 10
        Me.txtKojoName21.Name = "txtKojoName21"
        Me.txtKojoName21.ReadOnly = True
        Me.txtKojoName21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName21.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName21.TabIndex = 211
        Me.txtKojoName21.TabStop = False
        Me.txtKojoName21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName20
        '
        Me.txtKojoName20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName20.Location = New System.Drawing.Point(715, 52)
        Me.txtKojoName20.MaxLength = 10
        Me.txtKojoName20.Name = "txtKojoName20"
        Me.txtKojoName20.ReadOnly = True
        Me.txtKojoName20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName20.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName20.TabIndex = 201
        Me.txtKojoName20.TabStop = False
        Me.txtKojoName20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName19
        '
        Me.txtKojoName19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName19.Location = New System.Drawing.Point(642, 52)
        Me.txtKojoName19.MaxLength = 10
        Me.txtKojoName19.Name = "txtKojoName19"
        Me.txtKojoName19.ReadOnly = True
        Me.txtKojoName19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName19.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName19.TabIndex = 191
        Me.txtKojoName19.TabStop = False
        Me.txtKojoName19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName18
        '
        Me.txtKojoName18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName18.Location = New System.Drawing.Point(569, 52)
        Me.txtKojoName18.MaxLength = 10
        Me.txtKojoName18.Name = "txtKojoName18"
        Me.txtKojoName18.ReadOnly = True
        Me.txtKojoName18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName18.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName18.TabIndex = 181
        Me.txtKojoName18.TabStop = False
        Me.txtKojoName18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName17
        '
        Me.txtKojoName17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName17.Location = New System.Drawing.Point(496, 52)
        Me.txtKojoName17.MaxLength = 10
        Me.txtKojoName17.Name = "txtKojoName17"
        Me.txtKojoName17.ReadOnly = True
        Me.txtKojoName17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName17.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName17.TabIndex = 171
        Me.txtKojoName17.TabStop = False
        Me.txtKojoName17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName16
        '
        Me.txtKojoName16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName16.Location = New System.Drawing.Point(423, 52)
        Me.txtKojoName16.MaxLength = 10
        Me.txtKojoName16.Name = "txtKojoName16"
        Me.txtKojoName16.ReadOnly = True
        Me.txtKojoName16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName16.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName16.TabIndex = 161
        Me.txtKojoName16.TabStop = False
        Me.txtKojoName16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName15
        '
        Me.txtKojoName15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName15.Location = New System.Drawing.Point(350, 52)
        Me.txtKojoName15.MaxLength = 10
        Me.txtKojoName15.Name = "txtKojoName15"
        Me.txtKojoName15.ReadOnly = True
        Me.txtKojoName15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName15.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName15.TabIndex = 151
        Me.txtKojoName15.TabStop = False
        Me.txtKojoName15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName14
        '
        Me.txtKojoName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName14.Location = New System.Drawing.Point(277, 52)
        Me.txtKojoName14.MaxLength = 10
        Me.txtKojoName14.Name = "txtKojoName14"
        Me.txtKojoName14.ReadOnly = True
        Me.txtKojoName14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName14.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName14.TabIndex = 141
        Me.txtKojoName14.TabStop = False
        Me.txtKojoName14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName13
        '
        Me.txtKojoName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName13.Location = New System.Drawing.Point(204, 52)
        Me.txtKojoName13.MaxLength = 10
        Me.txtKojoName13.Name = "txtKojoName13"
        Me.txtKojoName13.ReadOnly = True
        Me.txtKojoName13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName13.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName13.TabIndex = 131
        Me.txtKojoName13.TabStop = False
        Me.txtKojoName13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName12
        '
        Me.txtKojoName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName12.Location = New System.Drawing.Point(131, 52)
        Me.txtKojoName12.MaxLength = 10
        Me.txtKojoName12.Name = "txtKojoName12"
        Me.txtKojoName12.ReadOnly = True
        Me.txtKojoName12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName12.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName12.TabIndex = 121
        Me.txtKojoName12.TabStop = False
        Me.txtKojoName12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName11
        '
        Me.txtKojoName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName11.Location = New System.Drawing.Point(58, 52)
        Me.txtKojoName11.MaxLength = 10
        Me.txtKojoName11.Name = "txtKojoName11"
        Me.txtKojoName11.ReadOnly = True
        Me.txtKojoName11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName11.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName11.TabIndex = 111
        Me.txtKojoName11.TabStop = False
        Me.txtKojoName11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode9
        '
        Me.txtKojocode9.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode9.Format = "9#"
        Me.txtKojocode9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode9.IsAddToZero = True
        Me.txtKojocode9.Location = New System.Drawing.Point(642, 27)
        Me.txtKojocode9.MaxLength = 11
        Me.txtKojocode9.Name = "txtKojocode9"
        Me.txtKojocode9.ReadOnly = True
        Me.txtKojocode9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode9.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode9.TabIndex = 92
        Me.txtKojocode9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojocode9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode8
        '
        Me.txtKojoCode8.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode8.Format = "9#"
        Me.txtKojoCode8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode8.IsAddToZero = True
        Me.txtKojoCode8.Location = New System.Drawing.Point(569, 27)
        Me.txtKojoCode8.MaxLength = 11
        Me.txtKojoCode8.Name = "txtKojoCode8"
        Me.txtKojoCode8.ReadOnly = True
        Me.txtKojoCode8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode8.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode8.TabIndex = 82
        Me.txtKojoCode8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoCode8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode7
        '
        Me.txtKojocode7.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode7.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojocode7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode7.Format = "9#"
        Me.txtKojocode7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode7.Location = New System.Drawing.Point(496, 27)
        Me.txtKojocode7.MaxLength = 11
        Me.txtKojocode7.Name = "txtKojocode7"
        Me.txtKojocode7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode7.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode7.TabIndex = 72
        Me.txtKojocode7.TabStop = False
        Me.txtKojocode7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojocode7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojocode7.UseOverWrite = False
        '
        'txtKojoCode6
        '
        Me.txtKojoCode6.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode6.Format = "9#"
        Me.txtKojoCode6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode6.IsAddToZero = True
        Me.txtKojoCode6.Location = New System.Drawing.Point(423, 27)
        Me.txtKojoCode6.MaxLength = 11
        Me.txtKojoCode6.Name = "txtKojoCode6"
        Me.txtKojoCode6.ReadOnly = True
        Me.txtKojoCode6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode6.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode6.TabIndex = 62
        Me.txtKojoCode6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoCode6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode5
        '
        Me.txtKojocode5.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode5.Format = "9#"
        Me.txtKojocode5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode5.IsAddToZero = True
        Me.txtKojocode5.Location = New System.Drawing.Point(350, 27)
        Me.txtKojocode5.MaxLength = 11
        Me.txtKojocode5.Name = "txtKojocode5"
        Me.txtKojocode5.ReadOnly = True
        Me.txtKojocode5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode5.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode5.TabIndex = 52
        Me.txtKojocode5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojocode5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode4
        '
        Me.txtKojoCode4.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode4.Format = "9#"
        Me.txtKojoCode4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode4.IsAddToZero = True
        Me.txtKojoCode4.Location = New System.Drawing.Point(277, 27)
        Me.txtKojoCode4.MaxLength = 11
        Me.txtKojoCode4.Name = "txtKojoCode4"
        Me.txtKojoCode4.ReadOnly = True
        Me.txtKojoCode4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode4.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode4.TabIndex = 42
        Me.txtKojoCode4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoCode4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode3
        '
        Me.txtKojoCode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoCode3.Format = "9#"
        Me.txtKojoCode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode3.IsAddToZero = True
        Me.txtKojoCode3.Location = New System.Drawing.Point(204, 27)
        Me.txtKojoCode3.MaxLength = 11
        Me.txtKojoCode3.Name = "txtKojoCode3"
        Me.txtKojoCode3.ReadOnly = True
        Me.txtKojoCode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode3.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoCode3.TabIndex = 32
        Me.txtKojoCode3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoCode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode2
        '
        Me.txtKojocode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode2.Format = "9#"
        Me.txtKojocode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode2.IsAddToZero = True
        Me.txtKojocode2.Location = New System.Drawing.Point(131, 27)
        Me.txtKojocode2.MaxLength = 11
        Me.txtKojocode2.Name = "txtKojocode2"
        Me.txtKojocode2.ReadOnly = True
        Me.txtKojocode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode2.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode2.TabIndex = 22
        Me.txtKojocode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojocode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode1
        '
        Me.txtKojocode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojocode1.Format = "9#"
        Me.txtKojocode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode1.IsAddToZero = True
        Me.txtKojocode1.Location = New System.Drawing.Point(58, 27)
        Me.txtKojocode1.MaxLength = 11
        Me.txtKojocode1.Name = "txtKojocode1"
        Me.txtKojocode1.ReadOnly = True
        Me.txtKojocode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode1.Size = New System.Drawing.Size(74, 20)
        Me.txtKojocode1.TabIndex = 12
        Me.txtKojocode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojocode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName9
        '
        Me.txtKojoName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName9.Location = New System.Drawing.Point(642, 8)
        Me.txtKojoName9.MaxLength = 10
        Me.txtKojoName9.Name = "txtKojoName9"
        Me.txtKojoName9.ReadOnly = True
        Me.txtKojoName9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName9.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName9.TabIndex = 91
        Me.txtKojoName9.TabStop = False
        Me.txtKojoName9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName8
        '
        Me.txtKojoName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName8.Location = New System.Drawing.Point(569, 8)
        Me.txtKojoName8.MaxLength = 10
        Me.txtKojoName8.Name = "txtKojoName8"
        Me.txtKojoName8.ReadOnly = True
        Me.txtKojoName8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName8.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName8.TabIndex = 81
        Me.txtKojoName8.TabStop = False
        Me.txtKojoName8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName7
        '
        Me.txtKojoName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName7.Location = New System.Drawing.Point(496, 8)
        Me.txtKojoName7.MaxLength = 10
        Me.txtKojoName7.Name = "txtKojoName7"
        Me.txtKojoName7.ReadOnly = True
        Me.txtKojoName7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName7.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName7.TabIndex = 71
        Me.txtKojoName7.TabStop = False
        Me.txtKojoName7.Text = "法定控除計"
        Me.txtKojoName7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName6
        '
        Me.txtKojoName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName6.Location = New System.Drawing.Point(423, 8)
        Me.txtKojoName6.MaxLength = 10
        Me.txtKojoName6.Name = "txtKojoName6"
        Me.txtKojoName6.ReadOnly = True
        Me.txtKojoName6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName6.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName6.TabIndex = 61
        Me.txtKojoName6.TabStop = False
        Me.txtKojoName6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName5
        '
        Me.txtKojoName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName5.Location = New System.Drawing.Point(350, 8)
        Me.txtKojoName5.MaxLength = 10
        Me.txtKojoName5.Name = "txtKojoName5"
        Me.txtKojoName5.ReadOnly = True
        Me.txtKojoName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName5.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName5.TabIndex = 51
        Me.txtKojoName5.TabStop = False
        Me.txtKojoName5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName4
        '
        Me.txtKojoName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName4.Location = New System.Drawing.Point(277, 8)
        Me.txtKojoName4.MaxLength = 10
        Me.txtKojoName4.Name = "txtKojoName4"
        Me.txtKojoName4.ReadOnly = True
        Me.txtKojoName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName4.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName4.TabIndex = 41
        Me.txtKojoName4.TabStop = False
        Me.txtKojoName4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName3
        '
        Me.txtKojoName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName3.Location = New System.Drawing.Point(204, 8)
        Me.txtKojoName3.MaxLength = 10
        Me.txtKojoName3.Name = "txtKojoName3"
        Me.txtKojoName3.ReadOnly = True
        Me.txtKojoName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName3.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName3.TabIndex = 31
        Me.txtKojoName3.TabStop = False
        Me.txtKojoName3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName2
        '
        Me.txtKojoName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojoName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName2.Location = New System.Drawing.Point(131, 8)
        Me.txtKojoName2.MaxLength = 10
        Me.txtKojoName2.Name = "txtKojoName2"
        Me.txtKojoName2.ReadOnly = True
        Me.txtKojoName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName2.Size = New System.Drawing.Size(74, 20)
        Me.txtKojoName2.TabIndex = 21
        Me.txtKojoName2.TabStop = False
        Me.txtKojoName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName1
        '
        Me.txtKojoName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
    End Sub

#End Region
End Class

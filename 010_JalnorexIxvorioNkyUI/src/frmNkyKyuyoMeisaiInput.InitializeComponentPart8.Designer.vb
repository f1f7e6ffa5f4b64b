Option Strict Off
Option Explicit On

Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits Nky.UI.frmNkyBase

    '注意:  以下はウィンドウ フォーム デザイナで必要です。
    'ウィンドウ フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        'txtKintaiCode13
        '
        Me.txtKintaiCode13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode13.Format = "9#"
        Me.txtKintaiCode13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode13.IsAddToZero = True
        Me.txtKintaiCode13.Location = New System.Drawing.Point(58, 67)
        Me.txtKintaiCode13.MaxLength = 11
        Me.txtKintaiCode13.Name = "txtKintaiCode13"
        Me.txtKintaiCode13.ReadOnly = True
        Me.txtKintaiCode13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode13.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode13.TabIndex = 132
        Me.txtKintaiCode13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode14
        '
        Me.txtKintaiCode14.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode14.Format = "9#"
        Me.txtKintaiCode14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode14.IsAddToZero = True
        Me.txtKintaiCode14.Location = New System.Drawing.Point(131, 67)
        Me.txtKintaiCode14.MaxLength = 11
        Me.txtKintaiCode14.Name = "txtKintaiCode14"
        Me.txtKintaiCode14.ReadOnly = True
        Me.txtKintaiCode14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode14.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode14.TabIndex = 142
        Me.txtKintaiCode14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode15
        '
        Me.txtKintaiCode15.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode15.Format = "9#"
        Me.txtKintaiCode15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode15.IsAddToZero = True
        Me.txtKintaiCode15.Location = New System.Drawing.Point(204, 67)
        Me.txtKintaiCode15.MaxLength = 11
        Me.txtKintaiCode15.Name = "txtKintaiCode15"
        Me.txtKintaiCode15.ReadOnly = True
        Me.txtKintaiCode15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode15.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode15.TabIndex = 152
        Me.txtKintaiCode15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode16
        '
        Me.txtKintaicode16.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode16.Format = "9#"
        Me.txtKintaicode16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode16.IsAddToZero = True
        Me.txtKintaicode16.Location = New System.Drawing.Point(277, 67)
        Me.txtKintaicode16.MaxLength = 11
        Me.txtKintaicode16.Name = "txtKintaicode16"
        Me.txtKintaicode16.ReadOnly = True
        Me.txtKintaicode16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode16.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode16.TabIndex = 162
        Me.txtKintaicode16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode17
        '
        Me.txtKintaicode17.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode17.Format = "9#"
        Me.txtKintaicode17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode17.IsAddToZero = True
        Me.txtKintaicode17.Location = New System.Drawing.Point(350, 67)
        Me.txtKintaicode17.MaxLength = 11
        Me.txtKintaicode17.Name = "txtKintaicode17"
        Me.txtKintaicode17.ReadOnly = True
        Me.txtKintaicode17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode17.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode17.TabIndex = 172
        Me.txtKintaicode17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode18
        '
        Me.txtKintaicode18.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode18.Format = "9#"
        Me.txtKintaicode18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode18.IsAddToZero = True
        Me.txtKintaicode18.Location = New System.Drawing.Point(423, 67)
        Me.txtKintaicode18.MaxLength = 11
        Me.txtKintaicode18.Name = "txtKintaicode18"
        Me.txtKintaicode18.ReadOnly = True
        Me.txtKintaicode18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode18.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode18.TabIndex = 182
        Me.txtKintaicode18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode19
        '
        Me.txtKintaiCode19.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode19.Format = "9#"
        Me.txtKintaiCode19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode19.IsAddToZero = True
        Me.txtKintaiCode19.Location = New System.Drawing.Point(496, 67)
        Me.txtKintaiCode19.MaxLength = 11
        Me.txtKintaiCode19.Name = "txtKintaiCode19"
        Me.txtKintaiCode19.ReadOnly = True
        Me.txtKintaiCode19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode19.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode19.TabIndex = 192
        Me.txtKintaiCode19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode20
        '
        Me.txtKintaiCode20.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode20.Format = "9#"
        Me.txtKintaiCode20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode20.IsAddToZero = True
        Me.txtKintaiCode20.Location = New System.Drawing.Point(569, 67)
        Me.txtKintaiCode20.MaxLength = 11
        Me.txtKintaiCode20.Name = "txtKintaiCode20"
        Me.txtKintaiCode20.ReadOnly = True
        Me.txtKintaiCode20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode20.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode20.TabIndex = 202
        Me.txtKintaiCode20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode21
        '
        Me.txtKintaiCode21.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode21.Format = "9#"
        Me.txtKintaiCode21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode21.IsAddToZero = True
        Me.txtKintaiCode21.Location = New System.Drawing.Point(642, 67)
        Me.txtKintaiCode21.MaxLength = 11
        Me.txtKintaiCode21.Name = "txtKintaiCode21"
        Me.txtKintaiCode21.ReadOnly = True
        Me.txtKintaiCode21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode21.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode21.TabIndex = 212
        Me.txtKintaiCode21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode22
        '
        Me.txtKintaicode22.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode22.Format = "9#"
        Me.txtKintaicode22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode22.IsAddToZero = True
        Me.txtKintaicode22.Location = New System.Drawing.Point(715, 67)
        Me.txtKintaicode22.MaxLength = 11
        Me.txtKintaicode22.Name = "txtKintaicode22"
        Me.txtKintaicode22.ReadOnly = True
        Me.txtKintaicode22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode22.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode22.TabIndex = 222
        Me.txtKintaicode22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode23
        '
        Me.txtKintaicode23.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode23.Format = "9#"
        Me.txtKintaicode23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode23.IsAddToZero = True
        Me.txtKintaicode23.Location = New System.Drawing.Point(788, 67)
        Me.txtKintaicode23.MaxLength = 11
        Me.txtKintaicode23.Name = "txtKintaicode23"
        Me.txtKintaicode23.ReadOnly = True
        Me.txtKintaicode23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode23.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode23.TabIndex = 232
        Me.txtKintaicode23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode24
        '
        Me.txtKintaicode24.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode24.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode24.Format = "9#"
        Me.txtKintaicode24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode24.IsAddToZero = True
        Me.txtKintaicode24.Location = New System.Drawing.Point(861, 67)
        Me.txtKintaicode24.MaxLength = 11
        Me.txtKintaicode24.Name = "txtKintaicode24"
        Me.txtKintaicode24.ReadOnly = True
        Me.txtKintaicode24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode24.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode24.TabIndex = 242
        Me.txtKintaicode24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName24
        '
        Me.txtKintaiName24.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName24.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName24.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName24.Location = New System.Drawing.Point(861, 48)
        Me.txtKintaiName24.MaxLength = 10
        Me.txtKintaiName24.Name = "txtKintaiName24"
        Me.txtKintaiName24.ReadOnly = True
        Me.txtKintaiName24.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName24.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName24.TabIndex = 241
        Me.txtKintaiName24.TabStop = False
        Me.txtKintaiName24.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName24.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName23
        '
        Me.txtKintaiName23.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName23.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName23.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName23.Location = New System.Drawing.Point(788, 48)
        Me.txtKintaiName23.MaxLength = 10
        Me.txtKintaiName23.Name = "txtKintaiName23"
        Me.txtKintaiName23.ReadOnly = True
        Me.txtKintaiName23.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName23.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName23.TabIndex = 231
        Me.txtKintaiName23.TabStop = False
        Me.txtKintaiName23.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName23.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName22
        '
        Me.txtKintaiName22.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName22.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName22.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName22.Location = New System.Drawing.Point(715, 48)
        Me.txtKintaiName22.MaxLength = 10
        Me.txtKintaiName22.Name = "txtKintaiName22"
        Me.txtKintaiName22.ReadOnly = True
        Me.txtKintaiName22.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName22.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName22.TabIndex = 221
        Me.txtKintaiName22.TabStop = False
        Me.txtKintaiName22.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName22.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName21
        '
        Me.txtKintaiName21.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName21.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName21.Location = New System.Drawing.Point(642, 48)
        Me.txtKintaiName21.MaxLength = 10
        Me.txtKintaiName21.Name = "txtKintaiName21"
        Me.txtKintaiName21.ReadOnly = True
        Me.txtKintaiName21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName21.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName21.TabIndex = 211
        Me.txtKintaiName21.TabStop = False
        Me.txtKintaiName21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName20
        '
        Me.txtKintaiName20.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName20.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName20.Location = New System.Drawing.Point(569, 48)
        Me.txtKintaiName20.MaxLength = 10
        Me.txtKintaiName20.Name = "txtKintaiName20"
        Me.txtKintaiName20.ReadOnly = True
        Me.txtKintaiName20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName20.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName20.TabIndex = 201
        Me.txtKintaiName20.TabStop = False
        Me.txtKintaiName20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName19
        '
        Me.txtKintaiName19.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName19.Location = New System.Drawing.Point(496, 48)
        Me.txtKintaiName19.MaxLength = 10
        Me.txtKintaiName19.Name = "txtKintaiName19"
        Me.txtKintaiName19.ReadOnly = True
        Me.txtKintaiName19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName19.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName19.TabIndex = 191
        Me.txtKintaiName19.TabStop = False
        Me.txtKintaiName19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName18
        '
        Me.txtKintaiName18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName18.Location = New System.Drawing.Point(423, 48)
        Me.txtKintaiName18.MaxLength = 10
        Me.txtKintaiName18.Name = "txtKintaiName18"
        Me.txtKintaiName18.ReadOnly = True
        Me.txtKintaiName18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName18.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName18.TabIndex = 181
        Me.txtKintaiName18.TabStop = False
        Me.txtKintaiName18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName17
        '
        Me.txtKintaiName17.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName17.Location = New System.Drawing.Point(350, 48)
        Me.txtKintaiName17.MaxLength = 10
        Me.txtKintaiName17.Name = "txtKintaiName17"
        Me.txtKintaiName17.ReadOnly = True
        Me.txtKintaiName17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName17.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName17.TabIndex = 171
        Me.txtKintaiName17.TabStop = False
        Me.txtKintaiName17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName16
        '
        Me.txtKintaiName16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName16.Location = New System.Drawing.Point(277, 48)
        Me.txtKintaiName16.MaxLength = 10
        Me.txtKintaiName16.Name = "txtKintaiName16"
        Me.txtKintaiName16.ReadOnly = True
        Me.txtKintaiName16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName16.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName16.TabIndex = 161
        Me.txtKintaiName16.TabStop = False
        Me.txtKintaiName16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName15
        '
        Me.txtKintaiName15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName15.Location = New System.Drawing.Point(204, 48)
        Me.txtKintaiName15.MaxLength = 10
        Me.txtKintaiName15.Name = "txtKintaiName15"
        Me.txtKintaiName15.ReadOnly = True
        Me.txtKintaiName15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName15.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName15.TabIndex = 151
        Me.txtKintaiName15.TabStop = False
        Me.txtKintaiName15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName14
        '
        Me.txtKintaiName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName14.Location = New System.Drawing.Point(131, 48)
        Me.txtKintaiName14.MaxLength = 10
        Me.txtKintaiName14.Name = "txtKintaiName14"
        Me.txtKintaiName14.ReadOnly = True
        Me.txtKintaiName14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName14.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName14.TabIndex = 141
        Me.txtKintaiName14.TabStop = False
        Me.txtKintaiName14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiName13
        '
        Me.txtKintaiName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName13.Location = New System.Drawing.Point(58, 48)
        Me.txtKintaiName13.MaxLength = 10
        Me.txtKintaiName13.Name = "txtKintaiName13"
        Me.txtKintaiName13.ReadOnly = True
        Me.txtKintaiName13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.GoNextControl, GrapeCity.Win.Input.KeyActions.GoPreviousControl})
        Me.txtKintaiName13.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName13.TabIndex = 131
        Me.txtKintaiName13.TabStop = False
        Me.txtKintaiName13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiName13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode12
        '
        Me.txtKintaiCode12.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode12.Format = "9#"
        Me.txtKintaiCode12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode12.IsAddToZero = True
        Me.txtKintaiCode12.Location = New System.Drawing.Point(861, 24)
        Me.txtKintaiCode12.MaxLength = 11
        Me.txtKintaiCode12.Name = "txtKintaiCode12"
        Me.txtKintaiCode12.ReadOnly = True
        Me.txtKintaiCode12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode12.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode12.TabIndex = 122
        Me.txtKintaiCode12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode11
        '
        Me.txtKintaicode11.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode11.Format = "9#"
        Me.txtKintaicode11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode11.IsAddToZero = True
        Me.txtKintaicode11.Location = New System.Drawing.Point(788, 24)
        Me.txtKintaicode11.MaxLength = 11
        Me.txtKintaicode11.Name = "txtKintaicode11"
        Me.txtKintaicode11.ReadOnly = True
        Me.txtKintaicode11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode11.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode11.TabIndex = 112
        Me.txtKintaicode11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode10
        '
        Me.txtKintaicode10.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode10.Format = "9#"
        Me.txtKintaicode10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode10.IsAddToZero = True
        Me.txtKintaicode10.Location = New System.Drawing.Point(715, 24)
        Me.txtKintaicode10.MaxLength = 11
        Me.txtKintaicode10.Name = "txtKintaicode10"
        Me.txtKintaicode10.ReadOnly = True
        Me.txtKintaicode10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode10.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode10.TabIndex = 102
        Me.txtKintaicode10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaicode10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaiCode9
        '
        Me.txtKintaiCode9.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaiCode9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode9.Format = "9#"
        Me.txtKintaiCode9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode9.IsAddToZero = True
        Me.txtKintaiCode9.Location = New System.Drawing.Point(642, 24)
        Me.txtKintaiCode9.MaxLength = 11
        Me.txtKintaiCode9.Name = "txtKintaiCode9"
        Me.txtKintaiCode9.ReadOnly = True
        Me.txtKintaiCode9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode9.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode9.TabIndex = 92
        Me.txtKintaiCode9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKintaiCode9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKintaicode8
        '
        Me.txtKintaicode8.AllowSpace = GrapeCity.Win.Input.AllowSpace.Disable
        Me.txtKintaicode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode8.Format = "9#"
        Me.txtKintaicode8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode8.IsAddToZero = True
        Me.txtKintaicode8.Location = New System.Drawing.Point(569, 24)
        Me.txtKintaicode8.MaxLength = 11
        Me.txtKintaicode8.Name = "txtKintaicode8"
        Me.txtKintaicode8.ReadOnly = True
        Me.txtKintaicode8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode8.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode8.TabIndex = 82
    End Sub

End Class

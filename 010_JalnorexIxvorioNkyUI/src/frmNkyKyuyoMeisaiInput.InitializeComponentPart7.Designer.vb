Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    '機能：勤怠部品を表示

    'NOTE: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。　
    'コード エディタを使って変更しないでください。  
    '''<summary>
    '''  デザイナのサポートに必要なメソッドです。このメソッドの内容を
    '''  コード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'gpbKintai
        '
        Me.gpbKintai.Controls.Add(Me.txtKintaiName30)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName29)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName28)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName27)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName26)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName25)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode13)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode14)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode15)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode16)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode17)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode18)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode19)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode20)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode21)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode22)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode23)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode24)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName24)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName23)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName22)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName21)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName20)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName19)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName18)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName17)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName16)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName15)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName14)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName13)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode12)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode11)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode10)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode9)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode8)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode7)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode6)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode5)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode4)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode3)
        Me.gpbKintai.Controls.Add(Me.txtKintaiCode2)
        Me.gpbKintai.Controls.Add(Me.txtKintaicode1)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName12)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName11)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName10)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName9)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName8)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName7)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName6)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName5)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName4)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName3)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName2)
        Me.gpbKintai.Controls.Add(Me.txtKintaiName1)
        Me.gpbKintai.Controls.Add(Me.lblKintai)
        Me.gpbKintai.Location = New System.Drawing.Point(16, 146)
        Me.gpbKintai.Name = "gpbKintai"
        Me.gpbKintai.Size = New System.Drawing.Size(960, 136)
        Me.gpbKintai.TabIndex = 18
        '
        'pnlKaniKintai1
        '
        Me.pnlKaniKintai1.Location = New System.Drawing.Point(789, 6)
        Me.pnlKaniKintai1.Name = "pnlKaniKintai1"
        Me.pnlKaniKintai1.Size = New System.Drawing.Size(147, 38)
        Me.pnlKaniKintai1.TabIndex = 363
        Me.pnlKaniKintai1.Visible = False
        '
        'pnlKaniKintai2
        '
        Me.pnlKaniKintai2.Location = New System.Drawing.Point(58, 48)
        Me.pnlKaniKintai2.Name = "pnlKaniKintai2"
        Me.pnlKaniKintai2.Size = New System.Drawing.Size(878, 39)
        Me.pnlKaniKintai2.TabIndex = 364
        Me.pnlKaniKintai2.Visible = False
        '
        'pnlKaniKintai3
        '
        Me.pnlKaniKintai3.Location = New System.Drawing.Point(58, 91)
        Me.pnlKaniKintai3.Name = "pnlKaniKintai3"
        Me.pnlKaniKintai3.Size = New System.Drawing.Size(878, 36)
        Me.pnlKaniKintai3.TabIndex = 365
        Me.pnlKaniKintai3.Visible = False
        '
        'txtKintaicode31
        '
        Me.txtKintaicode31.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode31.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode31.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode31.Format = "9#"
        Me.txtKintaicode31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode31.IsAddToZero = True
        Me.txtKintaicode31.Location = New System.Drawing.Point(496, 107)
        Me.txtKintaicode31.MaxLength = 11
        Me.txtKintaicode31.Name = "txtKintaicode31"
        Me.txtKintaicode31.ReadOnly = True
        Me.txtKintaicode31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode31.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode31.TabIndex = 312
        Me.txtKintaicode31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode32
        '
        Me.txtKintaiCode32.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode32.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode32.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode32.Format = "9#"
        Me.txtKintaiCode32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode32.IsAddToZero = True
        Me.txtKintaiCode32.Location = New System.Drawing.Point(569, 107)
        Me.txtKintaiCode32.MaxLength = 11
        Me.txtKintaiCode32.Name = "txtKintaiCode32"
        Me.txtKintaiCode32.ReadOnly = True
        Me.txtKintaiCode32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode32.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode32.TabIndex = 322
        Me.txtKintaiCode32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaicode33
        '
        Me.txtKintaicode33.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode33.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode33.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode33.Format = "9#"
        Me.txtKintaicode33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode33.IsAddToZero = True
        Me.txtKintaicode33.Location = New System.Drawing.Point(642, 107)
        Me.txtKintaicode33.MaxLength = 11
        Me.txtKintaicode33.Name = "txtKintaicode33"
        Me.txtKintaicode33.ReadOnly = True
        Me.txtKintaicode33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode33.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode33.TabIndex = 332
        Me.txtKintaicode33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode34
        '
        Me.txtKintaiCode34.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode34.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode34.Format = "9#"
        Me.txtKintaiCode34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode34.IsAddToZero = True
        Me.txtKintaiCode34.Location = New System.Drawing.Point(715, 107)
        Me.txtKintaiCode34.MaxLength = 11
        Me.txtKintaiCode34.Name = "txtKintaiCode34"
        Me.txtKintaiCode34.ReadOnly = True
        Me.txtKintaiCode34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode34.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode34.TabIndex = 342
        Me.txtKintaiCode34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode35
        '
        Me.txtKintaiCode35.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode35.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode35.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode35.Format = "9#"
        Me.txtKintaiCode35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode35.IsAddToZero = True
        Me.txtKintaiCode35.Location = New System.Drawing.Point(788, 107)
        Me.txtKintaiCode35.MaxLength = 11
        Me.txtKintaiCode35.Name = "txtKintaiCode35"
        Me.txtKintaiCode35.ReadOnly = True
        Me.txtKintaiCode35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode35.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode35.TabIndex = 352
        Me.txtKintaiCode35.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaicode36
        '
        Me.txtKintaicode36.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode36.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode36.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode36.Format = "9#"
        Me.txtKintaicode36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode36.IsAddToZero = True
        Me.txtKintaicode36.Location = New System.Drawing.Point(861, 107)
        Me.txtKintaicode36.MaxLength = 11
        Me.txtKintaicode36.Name = "txtKintaicode36"
        Me.txtKintaicode36.ReadOnly = True
        Me.txtKintaicode36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode36.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode36.TabIndex = 362
        Me.txtKintaicode36.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName36
        '
        Me.txtKintaiName36.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName36.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName36.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName36.Location = New System.Drawing.Point(861, 91)
        Me.txtKintaiName36.MaxLength = 10
        Me.txtKintaiName36.Name = "txtKintaiName36"
        Me.txtKintaiName36.ReadOnly = True
        Me.txtKintaiName36.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName36.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName36.TabIndex = 361
        Me.txtKintaiName36.TabStop = False
        Me.txtKintaiName36.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName36.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName35
        '
        Me.txtKintaiName35.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName35.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName35.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName35.Location = New System.Drawing.Point(788, 91)
        Me.txtKintaiName35.MaxLength = 10
        Me.txtKintaiName35.Name = "txtKintaiName35"
        Me.txtKintaiName35.ReadOnly = True
        Me.txtKintaiName35.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName35.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName35.TabIndex = 351
        Me.txtKintaiName35.TabStop = False
        Me.txtKintaiName35.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName35.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName34
        '
        Me.txtKintaiName34.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName34.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName34.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName34.Location = New System.Drawing.Point(715, 91)
        Me.txtKintaiName34.MaxLength = 10
        Me.txtKintaiName34.Name = "txtKintaiName34"
        Me.txtKintaiName34.ReadOnly = True
        Me.txtKintaiName34.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName34.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName34.TabIndex = 341
        Me.txtKintaiName34.TabStop = False
        Me.txtKintaiName34.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName34.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName33
        '
        Me.txtKintaiName33.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName33.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName33.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName33.Location = New System.Drawing.Point(642, 91)
        Me.txtKintaiName33.MaxLength = 10
        Me.txtKintaiName33.Name = "txtKintaiName33"
        Me.txtKintaiName33.ReadOnly = True
        Me.txtKintaiName33.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName33.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName33.TabIndex = 331
        Me.txtKintaiName33.TabStop = False
        Me.txtKintaiName33.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName33.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName32
        '
        Me.txtKintaiName32.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName32.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName32.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName32.Location = New System.Drawing.Point(569, 91)
        Me.txtKintaiName32.MaxLength = 10
        Me.txtKintaiName32.Name = "txtKintaiName32"
        Me.txtKintaiName32.ReadOnly = True
        Me.txtKintaiName32.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName32.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName32.TabIndex = 321
        Me.txtKintaiName32.TabStop = False
        Me.txtKintaiName32.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName32.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName31
        '
        Me.txtKintaiName31.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName31.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName31.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName31.Location = New System.Drawing.Point(496, 91)
        Me.txtKintaiName31.MaxLength = 10
        Me.txtKintaiName31.Name = "txtKintaiName31"
        Me.txtKintaiName31.ReadOnly = True
        Me.txtKintaiName31.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName31.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName31.TabIndex = 311
        Me.txtKintaiName31.TabStop = False
        Me.txtKintaiName31.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName31.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaicode30
        '
        Me.txtKintaicode30.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode30.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode30.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode30.Format = "9#"
        Me.txtKintaicode30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode30.IsAddToZero = True
        Me.txtKintaicode30.Location = New System.Drawing.Point(423, 107)
        Me.txtKintaicode30.MaxLength = 11
        Me.txtKintaicode30.Name = "txtKintaicode30"
        Me.txtKintaicode30.ReadOnly = True
        Me.txtKintaicode30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode30.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode30.TabIndex = 302
        Me.txtKintaicode30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode29
        '
        Me.txtKintaiCode29.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode29.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode29.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode29.Format = "9#"
        Me.txtKintaiCode29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode29.IsAddToZero = True
        Me.txtKintaiCode29.Location = New System.Drawing.Point(350, 107)
        Me.txtKintaiCode29.MaxLength = 11
        Me.txtKintaiCode29.Name = "txtKintaiCode29"
        Me.txtKintaiCode29.ReadOnly = True
        Me.txtKintaiCode29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode29.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode29.TabIndex = 292
        Me.txtKintaiCode29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode28
        '
        Me.txtKintaiCode28.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode28.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode28.Format = "9#"
        Me.txtKintaiCode28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode28.IsAddToZero = True
        Me.txtKintaiCode28.Location = New System.Drawing.Point(277, 107)
        Me.txtKintaiCode28.MaxLength = 11
        Me.txtKintaiCode28.Name = "txtKintaiCode28"
        Me.txtKintaiCode28.ReadOnly = True
        Me.txtKintaiCode28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode28.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode28.TabIndex = 282
        Me.txtKintaiCode28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaicode27
        '
        Me.txtKintaicode27.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode27.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode27.Format = "9#"
        Me.txtKintaicode27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode27.IsAddToZero = True
        Me.txtKintaicode27.Location = New System.Drawing.Point(204, 107)
        Me.txtKintaicode27.MaxLength = 11
        Me.txtKintaicode27.Name = "txtKintaicode27"
        Me.txtKintaicode27.ReadOnly = True
        Me.txtKintaicode27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode27.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode27.TabIndex = 272
        Me.txtKintaicode27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaicode26
        '
        Me.txtKintaicode26.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaicode26.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaicode26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaicode26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaicode26.Format = "9#"
        Me.txtKintaicode26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaicode26.IsAddToZero = True
        Me.txtKintaicode26.Location = New System.Drawing.Point(131, 107)
        Me.txtKintaicode26.MaxLength = 11
        Me.txtKintaicode26.Name = "txtKintaicode26"
        Me.txtKintaicode26.ReadOnly = True
        Me.txtKintaicode26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaicode26.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaicode26.TabIndex = 262
        Me.txtKintaicode26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaicode26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode25
        '
        Me.txtKintaiCode25.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode25.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode25.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiCode25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiCode25.Format = "9#"
        Me.txtKintaiCode25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiCode25.IsAddToZero = True
        Me.txtKintaiCode25.Location = New System.Drawing.Point(58, 107)
        Me.txtKintaiCode25.MaxLength = 11
        Me.txtKintaiCode25.Name = "txtKintaiCode25"
        Me.txtKintaiCode25.ReadOnly = True
        Me.txtKintaiCode25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKintaiCode25.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiCode25.TabIndex = 252
        Me.txtKintaiCode25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKintaiCode25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName30
        '
        Me.txtKintaiName30.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName30.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName30.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName30.Location = New System.Drawing.Point(423, 91)
        Me.txtKintaiName30.MaxLength = 10
        Me.txtKintaiName30.Name = "txtKintaiName30"
        Me.txtKintaiName30.ReadOnly = True
        Me.txtKintaiName30.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName30.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName30.TabIndex = 301
        Me.txtKintaiName30.TabStop = False
        Me.txtKintaiName30.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName30.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName29
        '
        Me.txtKintaiName29.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName29.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName29.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName29.Location = New System.Drawing.Point(350, 91)
        Me.txtKintaiName29.MaxLength = 10
        Me.txtKintaiName29.Name = "txtKintaiName29"
        Me.txtKintaiName29.ReadOnly = True
        Me.txtKintaiName29.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName29.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName29.TabIndex = 291
        Me.txtKintaiName29.TabStop = False
        Me.txtKintaiName29.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName29.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName28
        '
        Me.txtKintaiName28.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName28.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName28.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName28.Location = New System.Drawing.Point(277, 91)
        Me.txtKintaiName28.MaxLength = 10
        Me.txtKintaiName28.Name = "txtKintaiName28"
        Me.txtKintaiName28.ReadOnly = True
        Me.txtKintaiName28.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName28.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName28.TabIndex = 281
        Me.txtKintaiName28.TabStop = False
        Me.txtKintaiName28.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName28.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName27
        '
        Me.txtKintaiName27.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName27.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName27.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName27.Location = New System.Drawing.Point(204, 91)
        Me.txtKintaiName27.MaxLength = 10
        Me.txtKintaiName27.Name = "txtKintaiName27"
        Me.txtKintaiName27.ReadOnly = True
        Me.txtKintaiName27.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName27.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName27.TabIndex = 271
        Me.txtKintaiName27.TabStop = False
        Me.txtKintaiName27.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName27.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName26
        '
        Me.txtKintaiName26.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName26.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName26.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName26.Location = New System.Drawing.Point(131, 91)
        Me.txtKintaiName26.MaxLength = 10
        Me.txtKintaiName26.Name = "txtKintaiName26"
        Me.txtKintaiName26.ReadOnly = True
        Me.txtKintaiName26.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName26.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName26.TabIndex = 261
        Me.txtKintaiName26.TabStop = False
        Me.txtKintaiName26.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName26.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiName25
        '
        Me.txtKintaiName25.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiName25.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKintaiName25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKintaiName25.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKintaiName25.Location = New System.Drawing.Point(58, 91)
        Me.txtKintaiName25.MaxLength = 10
        Me.txtKintaiName25.Name = "txtKintaiName25"
        Me.txtKintaiName25.ReadOnly = True
        Me.txtKintaiName25.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Tab, GrapeCity.Win.Input.KeyActions.BackTab})
        Me.txtKintaiName25.Size = New System.Drawing.Size(74, 20)
        Me.txtKintaiName25.TabIndex = 251
        Me.txtKintaiName25.TabStop = False
        Me.txtKintaiName25.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtKintaiName25.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKintaiCode13
        '
        Me.txtKintaiCode13.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKintaiCode13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKintaiCode13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)

    End Sub

End Class

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.CSV
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Infragistics.Win
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.Input

Partial Public Class frmNkyShoyoMeisaiInput

    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。このメソッドの内容を
    ''' コード エディタで変更しないでください。
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtKojoName17
        '
        Me.txtKojoName17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName17.Location = New System.Drawing.Point(544, 64)
        Me.txtKojoName17.MaxLength = 10
        Me.txtKojoName17.Name = "txtKojoName17"
        Me.txtKojoName17.ReadOnly = True
        Me.txtKojoName17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName17.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName17.TabIndex = 171
        Me.txtKojoName17.TabStop = False
        Me.txtKojoName17.Text = "控除合計"
        Me.txtKojoName17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode11
        '
        Me.txtKojocode11.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode11.Format = "9#"
        Me.txtKojocode11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode11.IsAddToZero = True
        Me.txtKojocode11.Location = New System.Drawing.Point(58, 85)
        Me.txtKojocode11.MaxLength = 11
        Me.txtKojocode11.Name = "txtKojocode11"
        Me.txtKojocode11.ReadOnly = True
        Me.txtKojocode11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode11.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode11.TabIndex = 112
        Me.txtKojocode11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode12
        '
        Me.txtKojocode12.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode12.Format = "9#"
        Me.txtKojocode12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode12.IsAddToZero = True
        Me.txtKojocode12.Location = New System.Drawing.Point(139, 85)
        Me.txtKojocode12.MaxLength = 11
        Me.txtKojocode12.Name = "txtKojocode12"
        Me.txtKojocode12.ReadOnly = True
        Me.txtKojocode12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode12.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode12.TabIndex = 122
        Me.txtKojocode12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode13
        '
        Me.txtKojocode13.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode13.Format = "9#"
        Me.txtKojocode13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode13.IsAddToZero = True
        Me.txtKojocode13.Location = New System.Drawing.Point(220, 85)
        Me.txtKojocode13.MaxLength = 11
        Me.txtKojocode13.Name = "txtKojocode13"
        Me.txtKojocode13.ReadOnly = True
        Me.txtKojocode13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode13.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode13.TabIndex = 132
        Me.txtKojocode13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode14
        '
        Me.txtKojoCode14.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojoCode14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode14.Format = "9#"
        Me.txtKojoCode14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode14.IsAddToZero = True
        Me.txtKojoCode14.Location = New System.Drawing.Point(301, 85)
        Me.txtKojoCode14.MaxLength = 11
        Me.txtKojoCode14.Name = "txtKojoCode14"
        Me.txtKojoCode14.ReadOnly = True
        Me.txtKojoCode14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode14.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode14.TabIndex = 142
        Me.txtKojoCode14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode16
        '
        Me.txtKojocode16.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode16.Format = "9#"
        Me.txtKojocode16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode16.IsAddToZero = True
        Me.txtKojocode16.Location = New System.Drawing.Point(463, 85)
        Me.txtKojocode16.MaxLength = 11
        Me.txtKojocode16.Name = "txtKojocode16"
        Me.txtKojocode16.ReadOnly = True
        Me.txtKojocode16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode16.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode16.TabIndex = 162
        Me.txtKojocode16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode15
        '
        Me.txtKojocode15.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode15.Format = "9#"
        Me.txtKojocode15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode15.IsAddToZero = True
        Me.txtKojocode15.Location = New System.Drawing.Point(382, 85)
        Me.txtKojocode15.MaxLength = 11
        Me.txtKojocode15.Name = "txtKojocode15"
        Me.txtKojocode15.ReadOnly = True
        Me.txtKojocode15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode15.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode15.TabIndex = 152
        Me.txtKojocode15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName15
        '
        Me.txtKojoName15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName15.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName15.Location = New System.Drawing.Point(382, 64)
        Me.txtKojoName15.MaxLength = 10
        Me.txtKojoName15.Name = "txtKojoName15"
        Me.txtKojoName15.ReadOnly = True
        Me.txtKojoName15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName15.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName15.TabIndex = 151
        Me.txtKojoName15.TabStop = False
        Me.txtKojoName15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName16
        '
        Me.txtKojoName16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName16.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName16.Location = New System.Drawing.Point(463, 64)
        Me.txtKojoName16.MaxLength = 10
        Me.txtKojoName16.Name = "txtKojoName16"
        Me.txtKojoName16.ReadOnly = True
        Me.txtKojoName16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName16.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName16.TabIndex = 161
        Me.txtKojoName16.TabStop = False
        Me.txtKojoName16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName14
        '
        Me.txtKojoName14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName14.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName14.Location = New System.Drawing.Point(301, 64)
        Me.txtKojoName14.MaxLength = 10
        Me.txtKojoName14.Name = "txtKojoName14"
        Me.txtKojoName14.ReadOnly = True
        Me.txtKojoName14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName14.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName14.TabIndex = 141
        Me.txtKojoName14.TabStop = False
        Me.txtKojoName14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName13
        '
        Me.txtKojoName13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName13.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName13.Location = New System.Drawing.Point(220, 64)
        Me.txtKojoName13.MaxLength = 10
        Me.txtKojoName13.Name = "txtKojoName13"
        Me.txtKojoName13.ReadOnly = True
        Me.txtKojoName13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName13.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName13.TabIndex = 131
        Me.txtKojoName13.TabStop = False
        Me.txtKojoName13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName12
        '
        Me.txtKojoName12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName12.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName12.Location = New System.Drawing.Point(139, 64)
        Me.txtKojoName12.MaxLength = 10
        Me.txtKojoName12.Name = "txtKojoName12"
        Me.txtKojoName12.ReadOnly = True
        Me.txtKojoName12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName12.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName12.TabIndex = 121
        Me.txtKojoName12.TabStop = False
        Me.txtKojoName12.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName11
        '
        Me.txtKojoName11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName11.Location = New System.Drawing.Point(58, 64)
        Me.txtKojoName11.MaxLength = 10
        Me.txtKojoName11.Name = "txtKojoName11"
        Me.txtKojoName11.ReadOnly = True
        Me.txtKojoName11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName11.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName11.TabIndex = 111
        Me.txtKojoName11.TabStop = False
        Me.txtKojoName11.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode8
        '
        Me.txtKojoCode8.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojoCode8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode8.Format = "9#"
        Me.txtKojoCode8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode8.IsAddToZero = True
        Me.txtKojoCode8.Location = New System.Drawing.Point(625, 37)
        Me.txtKojoCode8.MaxLength = 11
        Me.txtKojoCode8.Name = "txtKojoCode8"
        Me.txtKojoCode8.ReadOnly = True
        Me.txtKojoCode8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode8.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode8.TabIndex = 82
        Me.txtKojoCode8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode7
        '
        Me.txtKojoCode7.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojoCode7.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode7.Format = "9#"
        Me.txtKojoCode7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode7.Location = New System.Drawing.Point(544, 37)
        Me.txtKojoCode7.MaxLength = 11
        Me.txtKojoCode7.Name = "txtKojoCode7"
        Me.txtKojoCode7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode7.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode7.TabIndex = 72
        Me.txtKojoCode7.TabStop = False
        Me.txtKojoCode7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKojoCode7.UseOverWrite = False
        '
        'txtKojocode6
        '
        Me.txtKojocode6.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode6.Format = "9#"
        Me.txtKojocode6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode6.IsAddToZero = True
        Me.txtKojocode6.Location = New System.Drawing.Point(463, 37)
        Me.txtKojocode6.MaxLength = 11
        Me.txtKojocode6.Name = "txtKojocode6"
        Me.txtKojocode6.ReadOnly = True
        Me.txtKojocode6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode6.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode6.TabIndex = 62
        Me.txtKojocode6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode5
        '
        Me.txtKojocode5.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode5.Format = "9#"
        Me.txtKojocode5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode5.IsAddToZero = True
        Me.txtKojocode5.Location = New System.Drawing.Point(382, 37)
        Me.txtKojocode5.MaxLength = 11
        Me.txtKojocode5.Name = "txtKojocode5"
        Me.txtKojocode5.ReadOnly = True
        Me.txtKojocode5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode5.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode5.TabIndex = 52
        Me.txtKojocode5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode4
        '
        Me.txtKojoCode4.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojoCode4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode4.Format = "9#"
        Me.txtKojoCode4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode4.IsAddToZero = True
        Me.txtKojoCode4.Location = New System.Drawing.Point(301, 37)
        Me.txtKojoCode4.MaxLength = 11
        Me.txtKojoCode4.Name = "txtKojoCode4"
        Me.txtKojoCode4.ReadOnly = True
        Me.txtKojoCode4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode4.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode4.TabIndex = 42
        Me.txtKojoCode4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode3
        '
        Me.txtKojocode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode3.Format = "9#"
        Me.txtKojocode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode3.IsAddToZero = True
        Me.txtKojocode3.Location = New System.Drawing.Point(220, 37)
        Me.txtKojocode3.MaxLength = 11
        Me.txtKojocode3.Name = "txtKojocode3"
        Me.txtKojocode3.ReadOnly = True
        Me.txtKojocode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode3.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode3.TabIndex = 32
        Me.txtKojocode3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoCode2
        '
        Me.txtKojoCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojoCode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode2.Format = "9#"
        Me.txtKojoCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode2.IsAddToZero = True
        Me.txtKojoCode2.Location = New System.Drawing.Point(139, 37)
        Me.txtKojoCode2.MaxLength = 11
        Me.txtKojoCode2.Name = "txtKojoCode2"
        Me.txtKojoCode2.ReadOnly = True
        Me.txtKojoCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojoCode2.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode2.TabIndex = 22
        Me.txtKojoCode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojocode1
        '
        Me.txtKojocode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.[Default]
        Me.txtKojocode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojocode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode1.Format = "9#"
        Me.txtKojocode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode1.IsAddToZero = True
        Me.txtKojocode1.Location = New System.Drawing.Point(58, 37)
        Me.txtKojocode1.MaxLength = 11
        Me.txtKojocode1.Name = "txtKojocode1"
        Me.txtKojocode1.ReadOnly = True
        Me.txtKojocode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtKojocode1.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode1.TabIndex = 12
        Me.txtKojocode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName8
        '
        Me.txtKojoName8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName8.Location = New System.Drawing.Point(625, 16)
        Me.txtKojoName8.MaxLength = 10
        Me.txtKojoName8.Name = "txtKojoName8"
        Me.txtKojoName8.ReadOnly = True
        Me.txtKojoName8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName8.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName8.TabIndex = 81
        Me.txtKojoName8.TabStop = False
        Me.txtKojoName8.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName7
        '
        Me.txtKojoName7.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName7.Location = New System.Drawing.Point(544, 16)
        Me.txtKojoName7.MaxLength = 10
        Me.txtKojoName7.Name = "txtKojoName7"
        Me.txtKojoName7.ReadOnly = True
        Me.txtKojoName7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName7.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName7.TabIndex = 71
        Me.txtKojoName7.TabStop = False
        Me.txtKojoName7.Text = "法定控除計"
        Me.txtKojoName7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName6
        '
        Me.txtKojoName6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName6.Location = New System.Drawing.Point(463, 16)
        Me.txtKojoName6.MaxLength = 10
        Me.txtKojoName6.Name = "txtKojoName6"
        Me.txtKojoName6.ReadOnly = True
        Me.txtKojoName6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName6.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName6.TabIndex = 61
        Me.txtKojoName6.TabStop = False
        Me.txtKojoName6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName5
        '
        Me.txtKojoName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName5.Location = New System.Drawing.Point(382, 16)
        Me.txtKojoName5.MaxLength = 10
        Me.txtKojoName5.Name = "txtKojoName5"
        Me.txtKojoName5.ReadOnly = True
        Me.txtKojoName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName5.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName5.TabIndex = 51
        Me.txtKojoName5.TabStop = False
        Me.txtKojoName5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName4
        '
        Me.txtKojoName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName4.Location = New System.Drawing.Point(301, 16)
        Me.txtKojoName4.MaxLength = 10
        Me.txtKojoName4.Name = "txtKojoName4"
        Me.txtKojoName4.ReadOnly = True
        Me.txtKojoName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName4.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName4.TabIndex = 41
        Me.txtKojoName4.TabStop = False
        Me.txtKojoName4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName3
        '
        Me.txtKojoName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName3.Location = New System.Drawing.Point(220, 16)
        Me.txtKojoName3.MaxLength = 10
        Me.txtKojoName3.Name = "txtKojoName3"
        Me.txtKojoName3.ReadOnly = True
        Me.txtKojoName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName3.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName3.TabIndex = 31
        Me.txtKojoName3.TabStop = False
        Me.txtKojoName3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName2
        '
        Me.txtKojoName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName2.Location = New System.Drawing.Point(139, 16)
        Me.txtKojoName2.MaxLength = 10
        Me.txtKojoName2.Name = "txtKojoName2"
        Me.txtKojoName2.ReadOnly = True
        Me.txtKojoName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName2.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName2.TabIndex = 21
        Me.txtKojoName2.TabStop = False
        Me.txtKojoName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'txtKojoName1
        '
        Me.txtKojoName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName1.Location = New System.Drawing.Point(58, 16)
        Me.txtKojoName1.MaxLength = 10
        Me.txtKojoName1.Name = "txtKojoName1"
        Me.txtKojoName1.ReadOnly = True
        Me.txtKojoName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName1.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName1.TabIndex = 11
        Me.txtKojoName1.TabStop = False
        Me.txtKojoName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'lblKojo
        '
        appearance1.TextHAlignAsString = "Center"
        appearance1.TextVAlignAsString = "Middle"
        Me.lblKojo.Appearance = appearance1
        Me.lblKojo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKojo.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.lblKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojo.Location = New System.Drawing.Point(26, 16)
        Me.lblKojo.Name = "lblKojo"
        Me.lblKojo.Size = New System.Drawing.Size(32, 92)
        Me.lblKojo.TabIndex = 0
        Me.lblKojo.Text = "控除"
        '
        'gpbShikyu
        '
        Me.gpbShikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode6)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode7)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode8)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode9)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuCode10)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode11)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName11)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName10)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName9)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName8)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName7)
        Me.gpbShikyu.Controls.Add(Me.txtShikyuName6)
        Me.gpbShikyu.Controls.Add(Me.txtShikyucode5)
    End Sub


#End Region

End Class

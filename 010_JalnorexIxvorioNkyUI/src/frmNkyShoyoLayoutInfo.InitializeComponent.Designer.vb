Partial Class frmNkyShoyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblShoyoLayoutInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.gpbOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.lblOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboOther01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtOther01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboOther02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtOther02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.gpbKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.lblKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboKojo14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo06 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo07 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo08 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboKojo01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtKojo01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.gpbShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.lblShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboShikyu14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu02 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu03 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu04 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu05 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.cboShikyu01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.txtShikyu01 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.lblKoyouKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoyouKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOther.SuspendLayout()
        CType(Me.cboOther01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOther01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboOther02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOther02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKojo.SuspendLayout()
        CType(Me.cboKojo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKojo01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojo01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShikyu.SuspendLayout()
        CType(Me.cboShikyu14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyu01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyu01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblShoyoLayoutInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblShoyoLayoutInfo.Appearance = Appearance1
        Me.lblShoyoLayoutInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoLayoutInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblShoyoLayoutInfo.Name = "lblShoyoLayoutInfo"
        Me.lblShoyoLayoutInfo.Size = New System.Drawing.Size(98, 24)
        Me.lblShoyoLayoutInfo.TabIndex = 1643
        Me.lblShoyoLayoutInfo.Text = "レイアウト情報"
        '
        'lblKoyouKbn
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance2
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(144, 18)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(80, 24)
        Me.lblKoyouKbn.TabIndex = 1644
        Me.lblKoyouKbn.Text = "雇用区分　："
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouKbn.Location = New System.Drawing.Point(224, 18)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 1
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKoyouKbn.Value = ""
        '
        'gpbOther
        '
        Me.gpbOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gpbOther.Controls.Add(Me.lblOther)
        Me.gpbOther.Controls.Add(Me.cboOther01)
        Me.gpbOther.Controls.Add(Me.txtOther01)
        Me.gpbOther.Controls.Add(Me.cboOther02)
        Me.gpbOther.Controls.Add(Me.txtOther02)
        Me.gpbOther.Location = New System.Drawing.Point(4, 258)
        Me.gpbOther.Name = "gpbOther"
        Me.gpbOther.Size = New System.Drawing.Size(182, 52)
        Me.gpbOther.TabIndex = 4
        '
        'lblOther
        '
        Appearance3.BorderColor = System.Drawing.Color.SteelBlue
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblOther.Appearance = Appearance3
        Me.lblOther.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblOther.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblOther.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblOther.Location = New System.Drawing.Point(9, 4)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(32, 44)
        Me.lblOther.TabIndex = 1781
        Me.lblOther.Text = ADJUST
        '
        'cboOther01
        '
        Me.cboOther01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboOther01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOther01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboOther01.Location = New System.Drawing.Point(40, 24)
        Me.cboOther01.MaxDropDownItems = 100
        Me.cboOther01.Name = "cboOther01"
        Me.cboOther01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboOther01.Size = New System.Drawing.Size(66, 24)
        Me.cboOther01.TabIndex = 195
        Me.cboOther01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboOther01.Value = ""
        '
        'txtOther01
        '
        Me.txtOther01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtOther01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtOther01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOther01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOther01.Location = New System.Drawing.Point(40, 4)
        Me.txtOther01.MaxLength = 10
        Me.txtOther01.Name = "txtOther01"
        Me.txtOther01.ReadOnly = True
        Me.txtOther01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtOther01.Size = New System.Drawing.Size(66, 24)
        Me.txtOther01.TabIndex = 194
        Me.txtOther01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtOther01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboOther02
        '
        Me.cboOther02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboOther02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOther02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboOther02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboOther02.Location = New System.Drawing.Point(105, 24)
        Me.cboOther02.MaxDropDownItems = 100
        Me.cboOther02.Name = "cboOther02"
        Me.cboOther02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboOther02.Size = New System.Drawing.Size(66, 24)
        Me.cboOther02.TabIndex = 197
        Me.cboOther02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboOther02.Value = ""
        '
        'txtOther02
        '
        Me.txtOther02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtOther02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtOther02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtOther02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtOther02.Location = New System.Drawing.Point(105, 4)
        Me.txtOther02.MaxLength = 10
        Me.txtOther02.Name = "txtOther02"
        Me.txtOther02.ReadOnly = True
        Me.txtOther02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtOther02.Size = New System.Drawing.Size(66, 24)
        Me.txtOther02.TabIndex = 196
        Me.txtOther02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtOther02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'gpbKojo
        '
        Me.gpbKojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKojo.Controls.Add(Me.lblKojo)
        Me.gpbKojo.Controls.Add(Me.cboKojo14)
        Me.gpbKojo.Controls.Add(Me.txtKojo14)
        Me.gpbKojo.Controls.Add(Me.cboKojo15)
        Me.gpbKojo.Controls.Add(Me.txtKojo15)
        Me.gpbKojo.Controls.Add(Me.cboKojo16)
        Me.gpbKojo.Controls.Add(Me.txtKojo16)
        Me.gpbKojo.Controls.Add(Me.cboKojo17)
        Me.gpbKojo.Controls.Add(Me.txtKojo17)
        Me.gpbKojo.Controls.Add(Me.cboKojo18)
        Me.gpbKojo.Controls.Add(Me.txtKojo18)
        Me.gpbKojo.Controls.Add(Me.cboKojo19)
        Me.gpbKojo.Controls.Add(Me.txtKojo19)
        Me.gpbKojo.Controls.Add(Me.cboKojo20)
        Me.gpbKojo.Controls.Add(Me.txtKojo20)
        Me.gpbKojo.Controls.Add(Me.cboKojo21)
        Me.gpbKojo.Controls.Add(Me.txtKojo21)
        Me.gpbKojo.Controls.Add(Me.cboKojo13)
        Me.gpbKojo.Controls.Add(Me.txtKojo13)
        Me.gpbKojo.Controls.Add(Me.cboKojo02)
        Me.gpbKojo.Controls.Add(Me.txtKojo02)
        Me.gpbKojo.Controls.Add(Me.cboKojo03)
        Me.gpbKojo.Controls.Add(Me.txtKojo03)
        Me.gpbKojo.Controls.Add(Me.cboKojo04)
        Me.gpbKojo.Controls.Add(Me.txtKojo04)
        Me.gpbKojo.Controls.Add(Me.cboKojo05)
        Me.gpbKojo.Controls.Add(Me.txtKojo05)
        Me.gpbKojo.Controls.Add(Me.cboKojo06)
        Me.gpbKojo.Controls.Add(Me.txtKojo06)
        Me.gpbKojo.Controls.Add(Me.cboKojo07)
        Me.gpbKojo.Controls.Add(Me.txtKojo07)
        Me.gpbKojo.Controls.Add(Me.cboKojo08)
        Me.gpbKojo.Controls.Add(Me.txtKojo08)
        Me.gpbKojo.Controls.Add(Me.cboKojo01)
        Me.gpbKojo.Controls.Add(Me.txtKojo01)
        Me.gpbKojo.Location = New System.Drawing.Point(4, 156)
        Me.gpbKojo.Name = "gpbKojo"
        Me.gpbKojo.Size = New System.Drawing.Size(639, 102)
        Me.gpbKojo.TabIndex = 3
        '
        'lblKojo
        '
        Appearance4.BorderColor = System.Drawing.Color.SteelBlue
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKojo.Appearance = Appearance4
        Me.lblKojo.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblKojo.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblKojo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKojo.Location = New System.Drawing.Point(9, 4)
        Me.lblKojo.Name = "lblKojo"
        Me.lblKojo.Size = New System.Drawing.Size(32, 94)
        Me.lblKojo.TabIndex = 1780
        Me.lblKojo.Text = "控除"
        '
        'cboKojo14
        '
        Me.cboKojo14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo14.Location = New System.Drawing.Point(105, 74)
        Me.cboKojo14.MaxDropDownItems = 100
        Me.cboKojo14.Name = "cboKojo14"
        Me.cboKojo14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo14.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo14.TabIndex = 149
        Me.cboKojo14.Value = ""
        '
        'txtKojo14
        '
        Me.txtKojo14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo14.Location = New System.Drawing.Point(105, 52)
        Me.txtKojo14.MaxLength = 10
        Me.txtKojo14.Name = "txtKojo14"
        Me.txtKojo14.ReadOnly = True
        Me.txtKojo14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo14.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo14.TabIndex = 148
        Me.txtKojo14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo15
        '
        Me.cboKojo15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo15.Location = New System.Drawing.Point(170, 74)
        Me.cboKojo15.MaxDropDownItems = 100
        Me.cboKojo15.Name = "cboKojo15"
        Me.cboKojo15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo15.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo15.TabIndex = 151
        Me.cboKojo15.Value = ""
        '
        'txtKojo15
        '
        Me.txtKojo15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo15.Location = New System.Drawing.Point(170, 52)
        Me.txtKojo15.MaxLength = 10
        Me.txtKojo15.Name = "txtKojo15"
        Me.txtKojo15.ReadOnly = True
        Me.txtKojo15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo15.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo15.TabIndex = 150
        Me.txtKojo15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo16
        '
        Me.cboKojo16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo16.Location = New System.Drawing.Point(235, 74)
        Me.cboKojo16.MaxDropDownItems = 100
        Me.cboKojo16.Name = "cboKojo16"
        Me.cboKojo16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo16.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo16.TabIndex = 153
        Me.cboKojo16.Value = ""
        '
        'txtKojo16
        '
        Me.txtKojo16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo16.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo16.Location = New System.Drawing.Point(235, 52)
        Me.txtKojo16.MaxLength = 10
        Me.txtKojo16.Name = "txtKojo16"
        Me.txtKojo16.ReadOnly = True
        Me.txtKojo16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo16.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo16.TabIndex = 152
        Me.txtKojo16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo17
        '
        Me.cboKojo17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo17.Location = New System.Drawing.Point(300, 74)
        Me.cboKojo17.MaxDropDownItems = 100
        Me.cboKojo17.Name = "cboKojo17"
        Me.cboKojo17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo17.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo17.TabIndex = 155
        Me.cboKojo17.Value = ""
        '
        'txtKojo17
        '
        Me.txtKojo17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo17.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo17.Location = New System.Drawing.Point(300, 52)
        Me.txtKojo17.MaxLength = 10
        Me.txtKojo17.Name = "txtKojo17"
        Me.txtKojo17.ReadOnly = True
        Me.txtKojo17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo17.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo17.TabIndex = 154
        Me.txtKojo17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo18
        '
        Me.cboKojo18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo18.Location = New System.Drawing.Point(365, 74)
        Me.cboKojo18.MaxDropDownItems = 100
        Me.cboKojo18.Name = "cboKojo18"
        Me.cboKojo18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo18.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo18.TabIndex = 157
        Me.cboKojo18.Value = ""
        '
        'txtKojo18
        '
        Me.txtKojo18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo18.Location = New System.Drawing.Point(365, 52)
        Me.txtKojo18.MaxLength = 10
        Me.txtKojo18.Name = "txtKojo18"
        Me.txtKojo18.ReadOnly = True
        Me.txtKojo18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo18.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo18.TabIndex = 156
        Me.txtKojo18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo19
        '
        Me.cboKojo19.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo19.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo19.Enabled = False
        Me.cboKojo19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo19.Location = New System.Drawing.Point(430, 74)
        Me.cboKojo19.MaxDropDownItems = 100
        Me.cboKojo19.Name = "cboKojo19"
        Me.cboKojo19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo19.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo19.TabIndex = 159
        Me.cboKojo19.TabStop = False
        Me.cboKojo19.Value = ""
        '
        'txtKojo19
        '
        Me.txtKojo19.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojo19.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo19.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo19.Location = New System.Drawing.Point(430, 52)
        Me.txtKojo19.MaxLength = 10
        Me.txtKojo19.Name = "txtKojo19"
        Me.txtKojo19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo19.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo19.TabIndex = 158
        Me.txtKojo19.Text = DELETE_TOTAL
        Me.txtKojo19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKojo19.UseOverWrite = False
        '
        'cboKojo20
        '
        Me.cboKojo20.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo20.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo20.Enabled = False
        Me.cboKojo20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo20.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo20.Location = New System.Drawing.Point(495, 74)
        Me.cboKojo20.MaxDropDownItems = 100
        Me.cboKojo20.Name = "cboKojo20"
        Me.cboKojo20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo20.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo20.TabIndex = 161
        Me.cboKojo20.TabStop = False
        Me.cboKojo20.Value = ""
        '
        'txtKojo20
        '
        Me.txtKojo20.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo20.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo20.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo20.Location = New System.Drawing.Point(495, 52)
        Me.txtKojo20.MaxLength = 10
        Me.txtKojo20.Name = "txtKojo20"
        Me.txtKojo20.ReadOnly = True
        Me.txtKojo20.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo20.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo20.TabIndex = 160
        Me.txtKojo20.Text = ADJUST
        Me.txtKojo20.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo20.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo21
        '
        Me.cboKojo21.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo21.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo21.Enabled = False
        Me.cboKojo21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo21.Location = New System.Drawing.Point(560, 74)
        Me.cboKojo21.MaxDropDownItems = 100
        Me.cboKojo21.Name = "cboKojo21"
        Me.cboKojo21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo21.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo21.TabIndex = 163
        Me.cboKojo21.TabStop = False
        Me.cboKojo21.Value = ""
        '
        'txtKojo21
        '
        Me.txtKojo21.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojo21.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo21.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo21.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo21.Location = New System.Drawing.Point(560, 52)
        Me.txtKojo21.MaxLength = 10
        Me.txtKojo21.Name = "txtKojo21"
        Me.txtKojo21.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo21.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo21.TabIndex = 162
        Me.txtKojo21.Text = DELETE_TOTAL_ALL
        Me.txtKojo21.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo21.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKojo21.UseOverWrite = False
        '
        'cboKojo13
        '
        Me.cboKojo13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo13.Location = New System.Drawing.Point(40, 74)
        Me.cboKojo13.MaxDropDownItems = 100
        Me.cboKojo13.Name = "cboKojo13"
        Me.cboKojo13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo13.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo13.TabIndex = 147
        Me.cboKojo13.Value = ""
        '
        'txtKojo13
        '
        Me.txtKojo13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo13.Location = New System.Drawing.Point(40, 52)
        Me.txtKojo13.MaxLength = 10
        Me.txtKojo13.Name = "txtKojo13"
        Me.txtKojo13.ReadOnly = True
        Me.txtKojo13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo13.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo13.TabIndex = 146
        Me.txtKojo13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo02
        '
        Me.cboKojo02.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo02.Enabled = False
        Me.cboKojo02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo02.Location = New System.Drawing.Point(105, 26)
        Me.cboKojo02.MaxDropDownItems = 100
        Me.cboKojo02.Name = "cboKojo02"
        Me.cboKojo02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo02.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo02.TabIndex = 125
        Me.cboKojo02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo02.Value = ""
        '
        'txtKojo02
        '
        Me.txtKojo02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo02.Location = New System.Drawing.Point(105, 4)
        Me.txtKojo02.MaxLength = 10
        Me.txtKojo02.Name = "txtKojo02"
        Me.txtKojo02.ReadOnly = True
        Me.txtKojo02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo02.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo02.TabIndex = 124
        Me.txtKojo02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo03
        '
        Me.cboKojo03.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo03.Enabled = False
        Me.cboKojo03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo03.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo03.Location = New System.Drawing.Point(170, 26)
        Me.cboKojo03.MaxDropDownItems = 100
        Me.cboKojo03.Name = "cboKojo03"
        Me.cboKojo03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo03.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo03.TabIndex = 127
        Me.cboKojo03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo03.Value = ""
        '
        'txtKojo03
        '
        Me.txtKojo03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo03.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo03.Location = New System.Drawing.Point(170, 4)
        Me.txtKojo03.MaxLength = 10
        Me.txtKojo03.Name = "txtKojo03"
        Me.txtKojo03.ReadOnly = True
        Me.txtKojo03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo03.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo03.TabIndex = 126
        Me.txtKojo03.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo04
        '
        Me.cboKojo04.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo04.Enabled = False
        Me.cboKojo04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo04.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo04.Location = New System.Drawing.Point(235, 26)
        Me.cboKojo04.MaxDropDownItems = 100
        Me.cboKojo04.Name = "cboKojo04"
        Me.cboKojo04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo04.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo04.TabIndex = 129
        Me.cboKojo04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo04.Value = ""
        '
        'txtKojo04
        '
        Me.txtKojo04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo04.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo04.Location = New System.Drawing.Point(235, 4)
        Me.txtKojo04.MaxLength = 10
        Me.txtKojo04.Name = "txtKojo04"
        Me.txtKojo04.ReadOnly = True
        Me.txtKojo04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo04.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo04.TabIndex = 128
        Me.txtKojo04.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo05
        '
        Me.cboKojo05.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo05.Enabled = False
        Me.cboKojo05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo05.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo05.Location = New System.Drawing.Point(300, 26)
        Me.cboKojo05.MaxDropDownItems = 100
        Me.cboKojo05.Name = "cboKojo05"
        Me.cboKojo05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo05.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo05.TabIndex = 131
        Me.cboKojo05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo05.Value = ""
        '
        'txtKojo05
        '
        Me.txtKojo05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo05.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo05.Location = New System.Drawing.Point(300, 4)
        Me.txtKojo05.MaxLength = 10
        Me.txtKojo05.Name = "txtKojo05"
        Me.txtKojo05.ReadOnly = True
        Me.txtKojo05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo05.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo05.TabIndex = 130
        Me.txtKojo05.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo06
        '
        Me.cboKojo06.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo06.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo06.Enabled = False
        Me.cboKojo06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo06.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo06.Location = New System.Drawing.Point(365, 26)
        Me.cboKojo06.MaxDropDownItems = 100
        Me.cboKojo06.Name = "cboKojo06"
        Me.cboKojo06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo06.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo06.TabIndex = 133
        Me.cboKojo06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo06.Value = ""
        '
        'txtKojo06
        '
        Me.txtKojo06.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo06.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo06.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo06.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo06.Location = New System.Drawing.Point(365, 4)
        Me.txtKojo06.MaxLength = 10
        Me.txtKojo06.Name = "txtKojo06"
        Me.txtKojo06.ReadOnly = True
        Me.txtKojo06.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo06.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo06.TabIndex = 132
        Me.txtKojo06.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo06.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo07
        '
        Me.cboKojo07.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo07.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo07.Enabled = False
        Me.cboKojo07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo07.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo07.Location = New System.Drawing.Point(430, 26)
        Me.cboKojo07.MaxDropDownItems = 100
        Me.cboKojo07.Name = "cboKojo07"
        Me.cboKojo07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo07.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo07.TabIndex = 135
        Me.cboKojo07.TabStop = False
        Me.cboKojo07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo07.Value = ""
        '
        'txtKojo07
        '
        Me.txtKojo07.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo07.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo07.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo07.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo07.Location = New System.Drawing.Point(430, 4)
        Me.txtKojo07.MaxLength = 10
        Me.txtKojo07.Name = "txtKojo07"
        Me.txtKojo07.ReadOnly = True
        Me.txtKojo07.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo07.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo07.TabIndex = 134
        Me.txtKojo07.Text = DELETE_BY_LAW
        Me.txtKojo07.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo07.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo08
        '
        Me.cboKojo08.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo08.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo08.Enabled = False
        Me.cboKojo08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo08.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo08.Location = New System.Drawing.Point(495, 26)
        Me.cboKojo08.MaxDropDownItems = 100
        Me.cboKojo08.Name = "cboKojo08"
        Me.cboKojo08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo08.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo08.TabIndex = 137
        Me.cboKojo08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo08.Value = ""
        '
        'txtKojo08
        '
        Me.txtKojo08.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo08.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo08.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo08.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo08.Location = New System.Drawing.Point(495, 4)
        Me.txtKojo08.MaxLength = 10
        Me.txtKojo08.Name = "txtKojo08"
        Me.txtKojo08.ReadOnly = True
        Me.txtKojo08.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo08.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo08.TabIndex = 136
        Me.txtKojo08.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo08.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboKojo01
        '
        Me.cboKojo01.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojo01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboKojo01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojo01.Enabled = False
        Me.cboKojo01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojo01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKojo01.Location = New System.Drawing.Point(40, 26)
        Me.cboKojo01.MaxDropDownItems = 100
        Me.cboKojo01.Name = "cboKojo01"
        Me.cboKojo01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojo01.Size = New System.Drawing.Size(66, 24)
        Me.cboKojo01.TabIndex = 123
        Me.cboKojo01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKojo01.Value = ""
        '
        'txtKojo01
        '
        Me.txtKojo01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtKojo01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojo01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojo01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojo01.Location = New System.Drawing.Point(40, 4)
        Me.txtKojo01.MaxLength = 10
        Me.txtKojo01.Name = "txtKojo01"
        Me.txtKojo01.ReadOnly = True
        Me.txtKojo01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojo01.Size = New System.Drawing.Size(66, 24)
        Me.txtKojo01.TabIndex = 122
        Me.txtKojo01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtKojo01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'gpbShikyu
        '
        Me.gpbShikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbShikyu.Controls.Add(Me.lblShikyu)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu14)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu14)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu15)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu15)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu16)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu16)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu17)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu17)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu18)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu18)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu13)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu13)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu02)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu02)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu03)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu03)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu04)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu04)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu05)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu05)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu01)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu01)
        Me.gpbShikyu.Location = New System.Drawing.Point(4, 54)
        Me.gpbShikyu.Name = "gpbShikyu"
        Me.gpbShikyu.Size = New System.Drawing.Size(441, 102)
        Me.gpbShikyu.TabIndex = 2
        '
        'lblShikyu
        '
        Appearance5.BorderColor = System.Drawing.Color.SteelBlue
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblShikyu.Appearance = Appearance5
        Me.lblShikyu.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyu.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblShikyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyu.Location = New System.Drawing.Point(9, 4)
        Me.lblShikyu.Name = "lblShikyu"
        Me.lblShikyu.Size = New System.Drawing.Size(32, 92)
        Me.lblShikyu.TabIndex = 1647
        Me.lblShikyu.Text = "支給"
        '
        'cboShikyu14
        '
        Me.cboShikyu14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu14.Location = New System.Drawing.Point(105, 72)
        Me.cboShikyu14.MaxDropDownItems = 100
        Me.cboShikyu14.Name = "cboShikyu14"
        Me.cboShikyu14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu14.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu14.TabIndex = 101
        Me.cboShikyu14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu14.Value = ""
        '
        'txtShikyu14
        '
        Me.txtShikyu14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu14.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu14.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu14.Location = New System.Drawing.Point(105, 50)
        Me.txtShikyu14.MaxLength = 10
        Me.txtShikyu14.Name = "txtShikyu14"
        Me.txtShikyu14.ReadOnly = True
        Me.txtShikyu14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu14.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu14.TabIndex = 100
        Me.txtShikyu14.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu14.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu15
        '
        Me.cboShikyu15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu15.Location = New System.Drawing.Point(170, 72)
        Me.cboShikyu15.MaxDropDownItems = 100
        Me.cboShikyu15.Name = "cboShikyu15"
        Me.cboShikyu15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu15.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu15.TabIndex = 103
        Me.cboShikyu15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu15.Value = ""
        '
        'txtShikyu15
        '
        Me.txtShikyu15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu15.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu15.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu15.Location = New System.Drawing.Point(170, 50)
        Me.txtShikyu15.MaxLength = 10
        Me.txtShikyu15.Name = "txtShikyu15"
        Me.txtShikyu15.ReadOnly = True
        Me.txtShikyu15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu15.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu15.TabIndex = 102
        Me.txtShikyu15.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu15.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu16
        '
        Me.cboShikyu16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu16.Location = New System.Drawing.Point(235, 72)
        Me.cboShikyu16.MaxDropDownItems = 100
        Me.cboShikyu16.Name = "cboShikyu16"
        Me.cboShikyu16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu16.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu16.TabIndex = 105
        Me.cboShikyu16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu16.Value = ""
        '
        'txtShikyu16
        '
        Me.txtShikyu16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu16.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu16.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu16.Location = New System.Drawing.Point(235, 50)
        Me.txtShikyu16.MaxLength = 10
        Me.txtShikyu16.Name = "txtShikyu16"
        Me.txtShikyu16.ReadOnly = True
        Me.txtShikyu16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu16.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu16.TabIndex = 104
        Me.txtShikyu16.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu16.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu17
        '
        Me.cboShikyu17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu17.Location = New System.Drawing.Point(300, 72)
        Me.cboShikyu17.MaxDropDownItems = 100
        Me.cboShikyu17.Name = "cboShikyu17"
        Me.cboShikyu17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu17.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu17.TabIndex = 107
        Me.cboShikyu17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu17.Value = ""
        '
        'txtShikyu17
        '
        Me.txtShikyu17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu17.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu17.Location = New System.Drawing.Point(300, 50)
        Me.txtShikyu17.MaxLength = 10
        Me.txtShikyu17.Name = "txtShikyu17"
        Me.txtShikyu17.ReadOnly = True
        Me.txtShikyu17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu17.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu17.TabIndex = 106
        Me.txtShikyu17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu18
        '
        Me.cboShikyu18.BackColor = System.Drawing.SystemColors.Control
        Me.cboShikyu18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu18.Enabled = False
        Me.cboShikyu18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu18.Location = New System.Drawing.Point(365, 72)
        Me.cboShikyu18.MaxDropDownItems = 100
        Me.cboShikyu18.Name = "cboShikyu18"
        Me.cboShikyu18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu18.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu18.TabIndex = 109
        Me.cboShikyu18.TabStop = False
        Me.cboShikyu18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu18.Value = ""
        '
        'txtShikyu18
        '
        Me.txtShikyu18.BackColor = System.Drawing.SystemColors.Window
        Me.txtShikyu18.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu18.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu18.Location = New System.Drawing.Point(365, 50)
        Me.txtShikyu18.MaxLength = 10
        Me.txtShikyu18.Name = "txtShikyu18"
        Me.txtShikyu18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu18.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu18.TabIndex = 108
        Me.txtShikyu18.Text = "総支給"
        Me.txtShikyu18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtShikyu18.UseOverWrite = False
        '
        'cboShikyu13
        '
        Me.cboShikyu13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu13.Location = New System.Drawing.Point(40, 72)
        Me.cboShikyu13.MaxDropDownItems = 100
        Me.cboShikyu13.Name = "cboShikyu13"
        Me.cboShikyu13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu13.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu13.TabIndex = 99
        Me.cboShikyu13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu13.Value = ""
        '
        'txtShikyu13
        '
        Me.txtShikyu13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu13.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu13.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu13.Location = New System.Drawing.Point(40, 50)
        Me.txtShikyu13.MaxLength = 10
        Me.txtShikyu13.Name = "txtShikyu13"
        Me.txtShikyu13.ReadOnly = True
        Me.txtShikyu13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu13.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu13.TabIndex = 98
        Me.txtShikyu13.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu13.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu02
        '
        Me.cboShikyu02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu02.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu02.Location = New System.Drawing.Point(105, 24)
        Me.cboShikyu02.MaxDropDownItems = 100
        Me.cboShikyu02.Name = "cboShikyu02"
        Me.cboShikyu02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu02.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu02.TabIndex = 77
        Me.cboShikyu02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu02.Value = ""
        '
        'txtShikyu02
        '
        Me.txtShikyu02.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu02.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu02.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu02.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu02.Location = New System.Drawing.Point(105, 4)
        Me.txtShikyu02.MaxLength = 10
        Me.txtShikyu02.Name = "txtShikyu02"
        Me.txtShikyu02.ReadOnly = True
        Me.txtShikyu02.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu02.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu02.TabIndex = 76
        Me.txtShikyu02.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu02.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu03
        '
        Me.cboShikyu03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu03.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu03.Location = New System.Drawing.Point(170, 24)
        Me.cboShikyu03.MaxDropDownItems = 100
        Me.cboShikyu03.Name = "cboShikyu03"
        Me.cboShikyu03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu03.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu03.TabIndex = 79
        Me.cboShikyu03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu03.Value = ""
        '
        'txtShikyu03
        '
        Me.txtShikyu03.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu03.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu03.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu03.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu03.Location = New System.Drawing.Point(170, 4)
        Me.txtShikyu03.MaxLength = 10
        Me.txtShikyu03.Name = "txtShikyu03"
        Me.txtShikyu03.ReadOnly = True
        Me.txtShikyu03.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu03.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu03.TabIndex = 78
        Me.txtShikyu03.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu03.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu04
        '
        Me.cboShikyu04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu04.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu04.Location = New System.Drawing.Point(235, 24)
        Me.cboShikyu04.MaxDropDownItems = 100
        Me.cboShikyu04.Name = "cboShikyu04"
        Me.cboShikyu04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu04.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu04.TabIndex = 81
        Me.cboShikyu04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu04.Value = ""
        '
        'txtShikyu04
        '
        Me.txtShikyu04.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu04.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu04.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu04.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu04.Location = New System.Drawing.Point(235, 4)
        Me.txtShikyu04.MaxLength = 10
        Me.txtShikyu04.Name = "txtShikyu04"
        Me.txtShikyu04.ReadOnly = True
        Me.txtShikyu04.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu04.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu04.TabIndex = 80
        Me.txtShikyu04.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu04.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu05
        '
        Me.cboShikyu05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu05.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu05.Location = New System.Drawing.Point(300, 24)
        Me.cboShikyu05.MaxDropDownItems = 100
        Me.cboShikyu05.Name = "cboShikyu05"
        Me.cboShikyu05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu05.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu05.TabIndex = 83
        Me.cboShikyu05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu05.Value = ""
        '
        'txtShikyu05
        '
        Me.txtShikyu05.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu05.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu05.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu05.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu05.Location = New System.Drawing.Point(300, 4)
        Me.txtShikyu05.MaxLength = 10
        Me.txtShikyu05.Name = "txtShikyu05"
        Me.txtShikyu05.ReadOnly = True
        Me.txtShikyu05.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu05.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu05.TabIndex = 82
        Me.txtShikyu05.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu05.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'cboShikyu01
        '
        Me.cboShikyu01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.cboShikyu01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyu01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyu01.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyu01.Location = New System.Drawing.Point(40, 24)
        Me.cboShikyu01.MaxDropDownItems = 100
        Me.cboShikyu01.Name = "cboShikyu01"
        Me.cboShikyu01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShikyu01.Size = New System.Drawing.Size(66, 24)
        Me.cboShikyu01.TabIndex = 75
        Me.cboShikyu01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboShikyu01.Value = ""
        '
        'txtShikyu01
        '
        Me.txtShikyu01.ControlEffect = GrapeCity.Win.Input.ControlEffect.Style3D
        Me.txtShikyu01.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyu01.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyu01.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShikyu01.Location = New System.Drawing.Point(40, 4)
        Me.txtShikyu01.MaxLength = 10
        Me.txtShikyu01.Name = "txtShikyu01"
        Me.txtShikyu01.ReadOnly = True
        Me.txtShikyu01.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyu01.Size = New System.Drawing.Size(66, 24)
        Me.txtShikyu01.TabIndex = 74
        Me.txtShikyu01.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Far
        Me.txtShikyu01.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        '
        'lblKoyouKbn2
        '
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn2.Appearance = Appearance6
        Me.lblKoyouKbn2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn2.Location = New System.Drawing.Point(330, 26)
        Me.lblKoyouKbn2.Name = "lblKoyouKbn2"
        Me.lblKoyouKbn2.Size = New System.Drawing.Size(516, 24)
        Me.lblKoyouKbn2.TabIndex = 1660
        Me.lblKoyouKbn2.Text = "他の雇用区分の設定変更をおこなう場合は雇用区分リストから選択してください。"
        '
        'lblKoyouKbn1
        '
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn1.Appearance = Appearance7
        Me.lblKoyouKbn1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn1.Location = New System.Drawing.Point(330, 8)
        Me.lblKoyouKbn1.Name = "lblKoyouKbn1"
        Me.lblKoyouKbn1.Size = New System.Drawing.Size(232, 24)
        Me.lblKoyouKbn1.TabIndex = 1659
        Me.lblKoyouKbn1.Text = "雇用区分別に設定が必要です。"
        '
        'frmNkyShoyoLayoutInfo
        '
        Me.Controls.Add(Me.lblKoyouKbn2)
        Me.Controls.Add(Me.lblKoyouKbn1)
        Me.Controls.Add(Me.gpbOther)
        Me.Controls.Add(Me.gpbKojo)
        Me.Controls.Add(Me.gpbShikyu)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.lblShoyoLayoutInfo)
        Me.Name = "frmNkyShoyoLayoutInfo"
        Me.Controls.SetChildIndex(Me.lblShoyoLayoutInfo, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyu, 0)
        Me.Controls.SetChildIndex(Me.gpbKojo, 0)
        Me.Controls.SetChildIndex(Me.gpbOther, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn1, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn2, 0)
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOther.ResumeLayout(False)
        CType(Me.cboOther01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOther01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOther02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOther02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKojo.ResumeLayout(False)
        CType(Me.cboKojo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyu.ResumeLayout(False)
        CType(Me.cboShikyu14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

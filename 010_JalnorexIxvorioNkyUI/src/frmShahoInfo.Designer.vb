Partial Class frmShahoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbSyuturyokuZyunzyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexLabel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexGroupBox1 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexLabel3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexGroupBox2 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexLabel17 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel18 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtZenkaiKousinBi As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu3Hi As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu3Getu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu2Hi As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu2Getu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu1Hi As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKisoNisu1Getu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents cboSanteiKaisiGetu As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lstSikyuu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexList
    Friend WithEvents lstSikyuu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexList
    Friend WithEvents JalnorexLabel10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblChuki As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbSyuturyokuZyunzyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.txtZenkaiKousinBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.JalnorexLabel7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu3Hi = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu3Getu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu2Hi = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu2Getu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu1Hi = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKisoNisu1Getu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboSanteiKaisiGetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.JalnorexLabel11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexLabel10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lstSikyuu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexList
        Me.lstSikyuu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexList
        Me.JalnorexLabel17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexLabel18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblChuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        CType(Me.gpbSyuturyokuZyunzyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuZyunzyo.SuspendLayout()
        CType(Me.txtZenkaiKousinBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.txtKisoNisu3Hi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisoNisu3Getu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisoNisu2Hi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisoNisu2Getu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisoNisu1Hi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKisoNisu1Getu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSanteiKaisiGetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox2.SuspendLayout()
        CType(Me.lstSikyuu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstSikyuu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10Enabled = False
        Me.uclBaseFunction.F10KeyText = ""
        Me.uclBaseFunction.F11Enabled = False
        Me.uclBaseFunction.F2Enabled = False
        Me.uclBaseFunction.F3Enabled = False
        Me.uclBaseFunction.F4Enabled = True
        Me.uclBaseFunction.F5Enabled = False
        Me.uclBaseFunction.F6Enabled = False
        Me.uclBaseFunction.F7Enabled = False
        Me.uclBaseFunction.F8KeyText = "等級算出"
        Me.uclBaseFunction.F9KeyText = "修正"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Visible = False
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 561)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Padding = New System.Windows.Forms.Padding(1)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        Me.lblKoteGuide.TabIndex = 500
        Me.lblKoteGuide.TabStop = False
        '
        'gpbSyuturyokuZyunzyo
        '
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.txtZenkaiKousinBi)
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.JalnorexLabel9)
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.JalnorexGroupBox1)
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.JalnorexLabel2)
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.cboSanteiKaisiGetu)
        Me.gpbSyuturyokuZyunzyo.Controls.Add(Me.JalnorexLabel1)
        Me.gpbSyuturyokuZyunzyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuZyunzyo.HeaderAppearance = Appearance5
        Me.gpbSyuturyokuZyunzyo.Location = New System.Drawing.Point(128, 88)
        Me.gpbSyuturyokuZyunzyo.Name = "gpbSyuturyokuZyunzyo"
        Me.gpbSyuturyokuZyunzyo.Size = New System.Drawing.Size(360, 400)
        Me.gpbSyuturyokuZyunzyo.TabIndex = 0
        Me.gpbSyuturyokuZyunzyo.Text = "算定基礎日数情報"
        '
        'txtZenkaiKousinBi
        '
        Me.txtZenkaiKousinBi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZenkaiKousinBi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtZenkaiKousinBi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtZenkaiKousinBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZenkaiKousinBi.Location = New System.Drawing.Point(176, 336)
        Me.txtZenkaiKousinBi.Name = "txtZenkaiKousinBi"
        Me.txtZenkaiKousinBi.ReadOnly = True
        Me.txtZenkaiKousinBi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtZenkaiKousinBi.Size = New System.Drawing.Size(136, 24)
        Me.txtZenkaiKousinBi.TabIndex = 13
        Me.txtZenkaiKousinBi.TabStop = False
        Me.txtZenkaiKousinBi.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtZenkaiKousinBi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel9
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.JalnorexLabel9.Appearance = Appearance6
        Me.JalnorexLabel9.JustifyFull = True
        Me.JalnorexLabel9.Location = New System.Drawing.Point(48, 336)
        Me.JalnorexLabel9.Name = "JalnorexLabel9"
        Me.JalnorexLabel9.Size = New System.Drawing.Size(120, 24)
        Me.JalnorexLabel9.TabIndex = 12
        Me.JalnorexLabel9.Text = "前回更新年月："
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel7)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu3Hi)
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel8)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu3Getu)
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel5)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu2Hi)
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel6)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu2Getu)
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel4)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu1Hi)
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexLabel3)
        Me.JalnorexGroupBox1.Controls.Add(Me.txtKisoNisu1Getu)
        Me.JalnorexGroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance2
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(32, 104)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(296, 192)
        Me.JalnorexGroupBox1.TabIndex = 3
        Me.JalnorexGroupBox1.Text = "算定基礎日数"
        '
        'JalnorexLabel7
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.JalnorexLabel7.Appearance = Appearance7
        Me.JalnorexLabel7.Location = New System.Drawing.Point(248, 128)
        Me.JalnorexLabel7.Name = "JalnorexLabel7"
        Me.JalnorexLabel7.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel7.TabIndex = 13
        Me.JalnorexLabel7.Text = "日"
        '
        'txtKisoNisu3Hi
        '
        Me.txtKisoNisu3Hi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu3Hi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu3Hi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu3Hi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu3Hi.Location = New System.Drawing.Point(192, 128)
        Me.txtKisoNisu3Hi.Name = "txtKisoNisu3Hi"
        Me.txtKisoNisu3Hi.ReadOnly = True
        Me.txtKisoNisu3Hi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu3Hi.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu3Hi.TabIndex = 12
        Me.txtKisoNisu3Hi.TabStop = False
        Me.txtKisoNisu3Hi.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu3Hi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel8
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.JalnorexLabel8.Appearance = Appearance1
        Me.JalnorexLabel8.JustifyFull = True
        Me.JalnorexLabel8.Location = New System.Drawing.Point(88, 128)
        Me.JalnorexLabel8.Name = "JalnorexLabel8"
        Me.JalnorexLabel8.Size = New System.Drawing.Size(72, 24)
        Me.JalnorexLabel8.TabIndex = 11
        Me.JalnorexLabel8.Text = "月　・・・"
        '
        'txtKisoNisu3Getu
        '
        Me.txtKisoNisu3Getu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu3Getu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu3Getu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu3Getu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu3Getu.Location = New System.Drawing.Point(32, 128)
        Me.txtKisoNisu3Getu.Name = "txtKisoNisu3Getu"
        Me.txtKisoNisu3Getu.ReadOnly = True
        Me.txtKisoNisu3Getu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu3Getu.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu3Getu.TabIndex = 10
        Me.txtKisoNisu3Getu.TabStop = False
        Me.txtKisoNisu3Getu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu3Getu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel5
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.JalnorexLabel5.Appearance = Appearance15
        Me.JalnorexLabel5.Location = New System.Drawing.Point(248, 88)
        Me.JalnorexLabel5.Name = "JalnorexLabel5"
        Me.JalnorexLabel5.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel5.TabIndex = 9
        Me.JalnorexLabel5.Text = "日"
        '
        'txtKisoNisu2Hi
        '
        Me.txtKisoNisu2Hi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu2Hi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu2Hi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu2Hi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu2Hi.Location = New System.Drawing.Point(192, 88)
        Me.txtKisoNisu2Hi.Name = "txtKisoNisu2Hi"
        Me.txtKisoNisu2Hi.ReadOnly = True
        Me.txtKisoNisu2Hi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu2Hi.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu2Hi.TabIndex = 8
        Me.txtKisoNisu2Hi.TabStop = False
        Me.txtKisoNisu2Hi.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu2Hi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel6
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.JalnorexLabel6.Appearance = Appearance13
        Me.JalnorexLabel6.JustifyFull = True
        Me.JalnorexLabel6.Location = New System.Drawing.Point(88, 88)
        Me.JalnorexLabel6.Name = "JalnorexLabel6"
        Me.JalnorexLabel6.Size = New System.Drawing.Size(72, 24)
        Me.JalnorexLabel6.TabIndex = 7
        Me.JalnorexLabel6.Text = "月　・・・"
        '
        'txtKisoNisu2Getu
        '
        Me.txtKisoNisu2Getu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu2Getu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu2Getu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu2Getu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu2Getu.Location = New System.Drawing.Point(32, 88)
        Me.txtKisoNisu2Getu.Name = "txtKisoNisu2Getu"
        Me.txtKisoNisu2Getu.ReadOnly = True
        Me.txtKisoNisu2Getu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu2Getu.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu2Getu.TabIndex = 6
        Me.txtKisoNisu2Getu.TabStop = False
        Me.txtKisoNisu2Getu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu2Getu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel4
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.JalnorexLabel4.Appearance = Appearance9
        Me.JalnorexLabel4.Location = New System.Drawing.Point(248, 48)
        Me.JalnorexLabel4.Name = "JalnorexLabel4"
        Me.JalnorexLabel4.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel4.TabIndex = 5
        Me.JalnorexLabel4.Text = "日"
        '
        'txtKisoNisu1Hi
        '
        Me.txtKisoNisu1Hi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu1Hi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu1Hi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu1Hi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu1Hi.Location = New System.Drawing.Point(192, 48)
        Me.txtKisoNisu1Hi.Name = "txtKisoNisu1Hi"
        Me.txtKisoNisu1Hi.ReadOnly = True
        Me.txtKisoNisu1Hi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu1Hi.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu1Hi.TabIndex = 4
        Me.txtKisoNisu1Hi.TabStop = False
        Me.txtKisoNisu1Hi.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu1Hi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.JalnorexLabel3.Appearance = Appearance3
        Me.JalnorexLabel3.JustifyFull = True
        Me.JalnorexLabel3.Location = New System.Drawing.Point(88, 48)
        Me.JalnorexLabel3.Name = "JalnorexLabel3"
        Me.JalnorexLabel3.Size = New System.Drawing.Size(72, 24)
        Me.JalnorexLabel3.TabIndex = 3
        Me.JalnorexLabel3.Text = "月　・・・"
        '
        'txtKisoNisu1Getu
        '
        Me.txtKisoNisu1Getu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKisoNisu1Getu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.txtKisoNisu1Getu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outer, False, CType(GrapeCity.Win.Input.Visibility.NotShown, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKisoNisu1Getu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKisoNisu1Getu.Location = New System.Drawing.Point(32, 48)
        Me.txtKisoNisu1Getu.Name = "txtKisoNisu1Getu"
        Me.txtKisoNisu1Getu.ReadOnly = True
        Me.txtKisoNisu1Getu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtKisoNisu1Getu.Size = New System.Drawing.Size(48, 24)
        Me.txtKisoNisu1Getu.TabIndex = 0
        Me.txtKisoNisu1Getu.TabStop = False
        Me.txtKisoNisu1Getu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKisoNisu1Getu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexLabel2
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance17
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(112, 64)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(112, 24)
        Me.JalnorexLabel2.TabIndex = 2
        Me.JalnorexLabel2.Text = "※支給月を指定"
        '
        'cboSanteiKaisiGetu
        '
        Me.cboSanteiKaisiGetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Single3D
        Me.cboSanteiKaisiGetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSanteiKaisiGetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSanteiKaisiGetu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboSanteiKaisiGetu.Location = New System.Drawing.Point(176, 32)
        Me.cboSanteiKaisiGetu.MaxDropDownItems = 13
        Me.cboSanteiKaisiGetu.Name = "cboSanteiKaisiGetu"
        Me.cboSanteiKaisiGetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.cboSanteiKaisiGetu.Size = New System.Drawing.Size(136, 24)
        Me.cboSanteiKaisiGetu.TabIndex = 1
        Me.cboSanteiKaisiGetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSanteiKaisiGetu.Value = ""
        '
        'JalnorexLabel1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance4
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(48, 32)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(120, 24)
        Me.JalnorexLabel1.TabIndex = 0
        Me.JalnorexLabel1.Text = "算定開始月　："
        '
        'JalnorexGroupBox2
        '
        Me.JalnorexGroupBox2.Controls.Add(Me.JalnorexLabel11)
        Me.JalnorexGroupBox2.Controls.Add(Me.JalnorexLabel10)
        Me.JalnorexGroupBox2.Controls.Add(Me.lstSikyuu2)
        Me.JalnorexGroupBox2.Controls.Add(Me.lstSikyuu1)
        Me.JalnorexGroupBox2.Controls.Add(Me.JalnorexLabel17)
        Me.JalnorexGroupBox2.Controls.Add(Me.JalnorexLabel18)
        Me.JalnorexGroupBox2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox2.HeaderAppearance = Appearance11
        Me.JalnorexGroupBox2.Location = New System.Drawing.Point(504, 88)
        Me.JalnorexGroupBox2.Name = "JalnorexGroupBox2"
        Me.JalnorexGroupBox2.Size = New System.Drawing.Size(376, 400)
        Me.JalnorexGroupBox2.TabIndex = 1
        Me.JalnorexGroupBox2.Text = "支給項目詳細"
        '
        'JalnorexLabel11
        '
        Me.JalnorexLabel11.JustifyFull = True
        Me.JalnorexLabel11.Location = New System.Drawing.Point(208, 48)
        Me.JalnorexLabel11.Name = "JalnorexLabel11"
        Me.JalnorexLabel11.Size = New System.Drawing.Size(120, 16)
        Me.JalnorexLabel11.TabIndex = 6
        Me.JalnorexLabel11.Text = "現物支給項目一覧"
        '
        'JalnorexLabel10
        '
        Me.JalnorexLabel10.JustifyFull = True
        Me.JalnorexLabel10.Location = New System.Drawing.Point(40, 48)
        Me.JalnorexLabel10.Name = "JalnorexLabel10"
        Me.JalnorexLabel10.Size = New System.Drawing.Size(120, 16)
        Me.JalnorexLabel10.TabIndex = 5
        Me.JalnorexLabel10.Text = "支給項目一覧"
        '
        'lstSikyuu2
        '
        Me.lstSikyuu2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstSikyuu2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSikyuu2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lstSikyuu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstSikyuu2.Location = New System.Drawing.Point(200, 72)
        Me.lstSikyuu2.Name = "lstSikyuu2"
        Me.lstSikyuu2.SingleBorderColor = System.Drawing.Color.SteelBlue
        Me.lstSikyuu2.Size = New System.Drawing.Size(144, 293)
        Me.lstSikyuu2.TabIndex = 4
        Me.lstSikyuu2.TabStop = False
        '
        'lstSikyuu1
        '
        Me.lstSikyuu1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstSikyuu1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstSikyuu1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lstSikyuu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstSikyuu1.Location = New System.Drawing.Point(32, 72)
        Me.lstSikyuu1.Name = "lstSikyuu1"
        Me.lstSikyuu1.SingleBorderColor = System.Drawing.Color.SteelBlue
        Me.lstSikyuu1.Size = New System.Drawing.Size(144, 293)
        Me.lstSikyuu1.TabIndex = 3
        Me.lstSikyuu1.TabStop = False
        '
        'JalnorexLabel17
        '
        Me.JalnorexLabel17.JustifyFull = True
        Me.JalnorexLabel17.Location = New System.Drawing.Point(208, 32)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(120, 16)
        Me.JalnorexLabel17.TabIndex = 2
        Me.JalnorexLabel17.Text = "報酬月額に含める"
        '
        'JalnorexLabel18
        '
        Me.JalnorexLabel18.JustifyFull = True
        Me.JalnorexLabel18.Location = New System.Drawing.Point(40, 32)
        Me.JalnorexLabel18.Name = "JalnorexLabel18"
        Me.JalnorexLabel18.Size = New System.Drawing.Size(120, 16)
        Me.JalnorexLabel18.TabIndex = 0
        Me.JalnorexLabel18.Text = "報酬月額に含める"
        '
        'lblName
        '
        Me.lblName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblName.Location = New System.Drawing.Point(8, 40)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(178, 16)
        Me.lblName.TabIndex = 1701
        Me.lblName.Text = "社会保険算定情報登録・訂正"
        '
        'lblChuki
        '
        Appearance8.ForeColor = System.Drawing.Color.Red
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblChuki.Appearance = Appearance8
        Me.lblChuki.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChuki.Location = New System.Drawing.Point(32, 496)
        Me.lblChuki.Name = "lblChuki"
        Me.lblChuki.Size = New System.Drawing.Size(968, 60)
        Me.lblChuki.TabIndex = 1702
        Me.lblChuki.Visible = False
        '
        'frmShahoInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblChuki)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.JalnorexGroupBox2)
        Me.Controls.Add(Me.gpbSyuturyokuZyunzyo)
        Me.Name = "frmShahoInfo"
        Me.Text = "社会保険算定情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuZyunzyo, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox2, 0)
        Me.Controls.SetChildIndex(Me.lblName, 0)
        Me.Controls.SetChildIndex(Me.lblChuki, 0)
        CType(Me.gpbSyuturyokuZyunzyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuZyunzyo.ResumeLayout(False)
        CType(Me.txtZenkaiKousinBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.txtKisoNisu3Hi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisoNisu3Getu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisoNisu2Hi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisoNisu2Getu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisoNisu1Hi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKisoNisu1Getu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSanteiKaisiGetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox2.ResumeLayout(False)
        CType(Me.lstSikyuu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstSikyuu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

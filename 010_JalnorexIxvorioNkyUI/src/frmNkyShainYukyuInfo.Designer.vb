Partial Public Class frmNkyShainYukyuInfo
    Inherits Global.Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbJikan = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblDay4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtZenkaiFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblZenkaiFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboKoushinMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.lblDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKasanNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKasanNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKoushinStartYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuMinusKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoushinStartYear2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoushinStartYear1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtFuyoGendoDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblFuyoGendoDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoushinMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optYuukyuMinusKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuMinusKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbYuukyuFuri = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optYuukyuFurikaeKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuFurikaeKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFurikaeKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbikanYuukyuFuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblDay3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtJikanYuukyuFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJikanYuukyuFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJikanYuukyuFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optJikanYuukyuFuyoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optJikanYuukyuFuyoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optFuyoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optFuyoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.JalnorexGuide21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGuide2(Me.components)
        Me.lblYuukyuKijunDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKijunDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
        Me.lblYuukyuKijunMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKijunMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
        Me.btnYuukyuKijunDate1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
        Me.lblYuukyuKijunDate12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDate1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDate22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKijunMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDate2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnYuukyuKijunDate2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
        Me.lblYuukyuKijunMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKijunDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbJikan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJikan.SuspendLayout()
        CType(Me.txtZenkaiFuyoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoushinMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKasanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoushinStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoGendoDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox2.SuspendLayout()
        CType(Me.gpbYuukyuFuri, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuFuri.SuspendLayout()
        CType(Me.gpbikanYuukyuFuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbikanYuukyuFuyo.SuspendLayout()
        CType(Me.txtJikanYuukyuFuyoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox3.SuspendLayout()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.txtYuukyuKijunDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKijunMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnYuukyuKijunDate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKijunMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnYuukyuKijunDate2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKijunDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTeiseiMode
        '
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = Appearance12
        Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeiseiMode.Location = New System.Drawing.Point(729, 0)
        Me.lblTeiseiMode.Name = "lblTeiseiMode"
        Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
        Me.lblTeiseiMode.TabIndex = 1747
        Me.lblTeiseiMode.Text = STR_TEISEIMODE
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(129, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 60
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance56
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(113, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1744
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance62
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(33, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1743
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance63
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(79, 24)
        Me.lblMainTitle.TabIndex = 1742
        Me.lblMainTitle.Text = "有休情報"
        '
        'lblFuyoKbn
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.lblFuyoKbn.Appearance = Appearance65
        Me.lblFuyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFuyoKbn.JustifyFull = True
        Me.lblFuyoKbn.Location = New System.Drawing.Point(33, 96)
        Me.lblFuyoKbn.Name = "lblFuyoKbn"
        Me.lblFuyoKbn.Size = New System.Drawing.Size(67, 24)
        Me.lblFuyoKbn.TabIndex = 1748
        Me.lblFuyoKbn.Text = "付与区分"
        '
        'lblColon2
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance68
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(112, 96)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1749
        Me.lblColon2.Text = "："
        '
        'gpbJikan
        '
        Me.gpbJikan.Controls.Add(Me.lblDay4)
        Me.gpbJikan.Controls.Add(Me.txtZenkaiFuyoNissu)
        Me.gpbJikan.Controls.Add(Me.lblColon11)
        Me.gpbJikan.Controls.Add(Me.lblZenkaiFuyoNissu)
        Me.gpbJikan.Controls.Add(Me.cboKoushinMonth)
        Me.gpbJikan.Controls.Add(Me.lblDay2)
        Me.gpbJikan.Controls.Add(Me.txtYuukyuKasanNissu)
        Me.gpbJikan.Controls.Add(Me.lblColon7)
        Me.gpbJikan.Controls.Add(Me.lblYuukyuKasanNissu)
        Me.gpbJikan.Controls.Add(Me.lblYear)
        Me.gpbJikan.Controls.Add(Me.txtKoushinStartYear)
        Me.gpbJikan.Controls.Add(Me.lblMonth)
        Me.gpbJikan.Controls.Add(Me.lblColon6)
        Me.gpbJikan.Controls.Add(Me.lblYuukyuMinusKbn)
        Me.gpbJikan.Controls.Add(Me.lblKoushinStartYear2)
        Me.gpbJikan.Controls.Add(Me.lblKoushinStartYear1)
        Me.gpbJikan.Controls.Add(Me.lblColon5)
        Me.gpbJikan.Controls.Add(Me.lblDay1)
        Me.gpbJikan.Controls.Add(Me.txtFuyoGendoDay)
        Me.gpbJikan.Controls.Add(Me.lblColon4)
        Me.gpbJikan.Controls.Add(Me.lblFuyoGendoDay)
        Me.gpbJikan.Controls.Add(Me.lblColon3)
        Me.gpbJikan.Controls.Add(Me.lblKoushinMonth)
        Me.gpbJikan.Controls.Add(Me.JalnorexGroupBox2)
        Me.gpbJikan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance32.ForeColor = System.Drawing.Color.Blue
        Me.gpbJikan.HeaderAppearance = Appearance32
        Me.gpbJikan.Location = New System.Drawing.Point(32, 136)
        Me.gpbJikan.Name = "gpbJikan"
        Me.gpbJikan.Size = New System.Drawing.Size(368, 288)
        Me.gpbJikan.TabIndex = 4
        Me.gpbJikan.Text = "有休更新情報"
        '
        'lblDay4
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblDay4.Appearance = Appearance31
        Me.lblDay4.JustifyFull = True
        Me.lblDay4.Location = New System.Drawing.Point(256, 208)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(24, 24)
        Me.lblDay4.TabIndex = 1497
        Me.lblDay4.Text = "日"
        '
        'txtZenkaiFuyoNissu
        '
        Me.txtZenkaiFuyoNissu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenkaiFuyoNissu.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtZenkaiFuyoNissu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtZenkaiFuyoNissu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtZenkaiFuyoNissu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZenkaiFuyoNissu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZenkaiFuyoNissu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtZenkaiFuyoNissu.Location = New System.Drawing.Point(192, 208)
        Me.txtZenkaiFuyoNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtZenkaiFuyoNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtZenkaiFuyoNissu.Name = "txtZenkaiFuyoNissu"
        Me.txtZenkaiFuyoNissu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZenkaiFuyoNissu.Size = New System.Drawing.Size(56, 24)
        Me.txtZenkaiFuyoNissu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZenkaiFuyoNissu.TabIndex = 8
        Me.txtZenkaiFuyoNissu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZenkaiFuyoNissu.Value = Nothing
        '
        'lblColon11
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance64
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(160, 208)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 1496
        Me.lblColon11.Text = "："
        '
        'lblZenkaiFuyoNissu
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblZenkaiFuyoNissu.Appearance = Appearance67
        Me.lblZenkaiFuyoNissu.JustifyFull = True
        Me.lblZenkaiFuyoNissu.Location = New System.Drawing.Point(24, 208)
        Me.lblZenkaiFuyoNissu.Name = "lblZenkaiFuyoNissu"
        Me.lblZenkaiFuyoNissu.Size = New System.Drawing.Size(128, 24)
        Me.lblZenkaiFuyoNissu.TabIndex = 1495
        Me.lblZenkaiFuyoNissu.Text = "前回付与日数"
        '
        'cboKoushinMonth
        '
        Me.cboKoushinMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoushinMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoushinMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoushinMonth.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, Nothing, Nothing, Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 1", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 2", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 3", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 4", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 5", Nothing, "5", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 6", Nothing, "6", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 7", Nothing, "7", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 8", Nothing, "8", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 9", Nothing, "9", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "10", Nothing, "10", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "11", Nothing, "11", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "12", Nothing, "12", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKoushinMonth.Location = New System.Drawing.Point(192, 32)
        Me.cboKoushinMonth.MaxDropDownItems = 13
        Me.cboKoushinMonth.Name = "cboKoushinMonth"
        Me.cboKoushinMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoushinMonth.Size = New System.Drawing.Size(56, 24)
        Me.cboKoushinMonth.TabIndex = 4
        Me.cboKoushinMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoushinMonth.Value = ""
        '
        'lblDay2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDay2.Appearance = Appearance1
        Me.lblDay2.JustifyFull = True
        Me.lblDay2.Location = New System.Drawing.Point(256, 240)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(24, 24)
        Me.lblDay2.TabIndex = 1493
        Me.lblDay2.Text = "日"
        '
        'txtYuukyuKasanNissu
        '
        Me.txtYuukyuKasanNissu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKasanNissu.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtYuukyuKasanNissu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKasanNissu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKasanNissu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKasanNissu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuKasanNissu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKasanNissu.Location = New System.Drawing.Point(192, 240)
        Me.txtYuukyuKasanNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYuukyuKasanNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKasanNissu.Name = "txtYuukyuKasanNissu"
        Me.txtYuukyuKasanNissu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYuukyuKasanNissu.Size = New System.Drawing.Size(56, 24)
        Me.txtYuukyuKasanNissu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKasanNissu.TabIndex = 9
        Me.txtYuukyuKasanNissu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKasanNissu.Value = Nothing
        '
        'lblColon7
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance2
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(160, 240)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1492
        Me.lblColon7.Text = "："
        '
        'lblYuukyuKasanNissu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblYuukyuKasanNissu.Appearance = Appearance3
        Me.lblYuukyuKasanNissu.JustifyFull = True
        Me.lblYuukyuKasanNissu.Location = New System.Drawing.Point(24, 240)
        Me.lblYuukyuKasanNissu.Name = "lblYuukyuKasanNissu"
        Me.lblYuukyuKasanNissu.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuKasanNissu.TabIndex = 1491
        Me.lblYuukyuKasanNissu.Text = "加算日数"
        '
        'lblYear
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblYear.Appearance = Appearance4
        Me.lblYear.JustifyFull = True
        Me.lblYear.Location = New System.Drawing.Point(256, 96)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(24, 24)
        Me.lblYear.TabIndex = 1489
        Me.lblYear.Text = "年"
        '
        'txtKoushinStartYear
        '
        Me.txtKoushinStartYear.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoushinStartYear.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtKoushinStartYear.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKoushinStartYear.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKoushinStartYear.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtKoushinStartYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoushinStartYear.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKoushinStartYear.Location = New System.Drawing.Point(192, 96)
        Me.txtKoushinStartYear.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtKoushinStartYear.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoushinStartYear.Name = "txtKoushinStartYear"
        Me.txtKoushinStartYear.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKoushinStartYear.Size = New System.Drawing.Size(56, 24)
        Me.txtKoushinStartYear.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtKoushinStartYear.TabIndex = 6
        Me.txtKoushinStartYear.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKoushinStartYear.Value = Nothing
        '
        'lblMonth
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMonth.Appearance = Appearance5
        Me.lblMonth.JustifyFull = True
        Me.lblMonth.Location = New System.Drawing.Point(272, 32)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(24, 24)
        Me.lblMonth.TabIndex = 1487
        Me.lblMonth.Text = "月"
        '
        'lblColon6
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance6
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(160, 152)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 1485
        Me.lblColon6.Text = "："
        '
        'lblYuukyuMinusKbn
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblYuukyuMinusKbn.Appearance = Appearance7
        Me.lblYuukyuMinusKbn.JustifyFull = True
        Me.lblYuukyuMinusKbn.Location = New System.Drawing.Point(24, 152)
        Me.lblYuukyuMinusKbn.Name = "lblYuukyuMinusKbn"
        Me.lblYuukyuMinusKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuMinusKbn.TabIndex = 1484
        Me.lblYuukyuMinusKbn.Text = "有休マイナス区分"
        '
        'lblKoushinStartYear2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKoushinStartYear2.Appearance = Appearance8
        Me.lblKoushinStartYear2.JustifyFull = True
        Me.lblKoushinStartYear2.Location = New System.Drawing.Point(24, 120)
        Me.lblKoushinStartYear2.Name = "lblKoushinStartYear2"
        Me.lblKoushinStartYear2.Size = New System.Drawing.Size(128, 24)
        Me.lblKoushinStartYear2.TabIndex = 1481
        Me.lblKoushinStartYear2.Text = "（勤続何年目から）"
        '
        'lblKoushinStartYear1
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKoushinStartYear1.Appearance = Appearance9
        Me.lblKoushinStartYear1.JustifyFull = True
        Me.lblKoushinStartYear1.Location = New System.Drawing.Point(24, 96)
        Me.lblKoushinStartYear1.Name = "lblKoushinStartYear1"
        Me.lblKoushinStartYear1.Size = New System.Drawing.Size(128, 24)
        Me.lblKoushinStartYear1.TabIndex = 1480
        Me.lblKoushinStartYear1.Text = "更新開始年"
        '
        'lblColon5
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance10
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(160, 96)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1479
        Me.lblColon5.Text = "："
        '
        'lblDay1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblDay1.Appearance = Appearance11
        Me.lblDay1.JustifyFull = True
        Me.lblDay1.Location = New System.Drawing.Point(256, 64)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(24, 24)
        Me.lblDay1.TabIndex = 1477
        Me.lblDay1.Text = "日"
        '
        'txtFuyoGendoDay
        '
        Me.txtFuyoGendoDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoGendoDay.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtFuyoGendoDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtFuyoGendoDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtFuyoGendoDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoGendoDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuyoGendoDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtFuyoGendoDay.Location = New System.Drawing.Point(192, 64)
        Me.txtFuyoGendoDay.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoGendoDay.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoGendoDay.Name = "txtFuyoGendoDay"
        Me.txtFuyoGendoDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFuyoGendoDay.Size = New System.Drawing.Size(56, 24)
        Me.txtFuyoGendoDay.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoGendoDay.TabIndex = 5
        Me.txtFuyoGendoDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFuyoGendoDay.Value = Nothing
        '
        'lblColon4
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance13
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(160, 64)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1452
        Me.lblColon4.Text = "："
        '
        'lblFuyoGendoDay
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblFuyoGendoDay.Appearance = Appearance14
        Me.lblFuyoGendoDay.JustifyFull = True
        Me.lblFuyoGendoDay.Location = New System.Drawing.Point(24, 64)
        Me.lblFuyoGendoDay.Name = "lblFuyoGendoDay"
        Me.lblFuyoGendoDay.Size = New System.Drawing.Size(128, 24)
        Me.lblFuyoGendoDay.TabIndex = 1451
        Me.lblFuyoGendoDay.Text = "付与限度日数"
        '
        'lblColon3
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance15
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(160, 32)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1449
        Me.lblColon3.Text = "："
        '
        'lblKoushinMonth
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKoushinMonth.Appearance = Appearance16
        Me.lblKoushinMonth.JustifyFull = True
        Me.lblKoushinMonth.Location = New System.Drawing.Point(24, 32)
        Me.lblKoushinMonth.Name = "lblKoushinMonth"
        Me.lblKoushinMonth.Size = New System.Drawing.Size(128, 24)
        Me.lblKoushinMonth.TabIndex = 1448
        Me.lblKoushinMonth.Text = "更新月"
        '
        'JalnorexGroupBox2
        '
        Me.JalnorexGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.JalnorexGroupBox2.Controls.Add(Me.optYuukyuMinusKbn2)
        Me.JalnorexGroupBox2.Controls.Add(Me.optYuukyuMinusKbn1)
        Appearance17.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox2.HeaderAppearance = Appearance17
        Me.JalnorexGroupBox2.Location = New System.Drawing.Point(184, 152)
        Me.JalnorexGroupBox2.Name = "JalnorexGroupBox2"
        Me.JalnorexGroupBox2.Size = New System.Drawing.Size(176, 48)
        Me.JalnorexGroupBox2.TabIndex = 7
        '
        'optYuukyuMinusKbn2
        '
        Me.optYuukyuMinusKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuMinusKbn2.Location = New System.Drawing.Point(8, 24)
        Me.optYuukyuMinusKbn2.Name = "optYuukyuMinusKbn2"
        Me.optYuukyuMinusKbn2.Size = New System.Drawing.Size(152, 24)
        Me.optYuukyuMinusKbn2.TabIndex = 9
        Me.optYuukyuMinusKbn2.Text = "マイナス残する"
        '
        'optYuukyuMinusKbn1
        '
        Me.optYuukyuMinusKbn1.Checked = True
        Me.optYuukyuMinusKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuMinusKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optYuukyuMinusKbn1.Name = "optYuukyuMinusKbn1"
        Me.optYuukyuMinusKbn1.Size = New System.Drawing.Size(152, 24)
        Me.optYuukyuMinusKbn1.TabIndex = 8
        Me.optYuukyuMinusKbn1.TabStop = True
        Me.optYuukyuMinusKbn1.Text = "マイナス残しない"
        '
        'gpbYuukyuFuri
        '
        Me.gpbYuukyuFuri.Controls.Add(Me.optYuukyuFurikaeKbn2)
        Me.gpbYuukyuFuri.Controls.Add(Me.optYuukyuFurikaeKbn1)
        Me.gpbYuukyuFuri.Controls.Add(Me.lblColon8)
        Me.gpbYuukyuFuri.Controls.Add(Me.lblYuukyuFurikaeKbn)
        Me.gpbYuukyuFuri.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance35.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuFuri.HeaderAppearance = Appearance35
        Me.gpbYuukyuFuri.Location = New System.Drawing.Point(416, 144)
        Me.gpbYuukyuFuri.Name = "gpbYuukyuFuri"
        Me.gpbYuukyuFuri.Size = New System.Drawing.Size(352, 56)
        Me.gpbYuukyuFuri.TabIndex = 9
        Me.gpbYuukyuFuri.Text = "６０時間超残業の有休振替情報"
        '
        'optYuukyuFurikaeKbn2
        '
        Me.optYuukyuFurikaeKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeKbn2.Location = New System.Drawing.Point(216, 24)
        Me.optYuukyuFurikaeKbn2.Name = "optYuukyuFurikaeKbn2"
        Me.optYuukyuFurikaeKbn2.Size = New System.Drawing.Size(96, 24)
        Me.optYuukyuFurikaeKbn2.TabIndex = 9
        Me.optYuukyuFurikaeKbn2.Text = "振替なし"
        '
        'optYuukyuFurikaeKbn1
        '
        Me.optYuukyuFurikaeKbn1.Checked = True
        Me.optYuukyuFurikaeKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeKbn1.Location = New System.Drawing.Point(120, 24)
        Me.optYuukyuFurikaeKbn1.Name = "optYuukyuFurikaeKbn1"
        Me.optYuukyuFurikaeKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optYuukyuFurikaeKbn1.TabIndex = 9
        Me.optYuukyuFurikaeKbn1.TabStop = True
        Me.optYuukyuFurikaeKbn1.Text = "振替あり"
        '
        'lblColon8
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance33
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(96, 24)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1753
        Me.lblColon8.Text = "："
        '
        'lblYuukyuFurikaeKbn
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblYuukyuFurikaeKbn.Appearance = Appearance34
        Me.lblYuukyuFurikaeKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuFurikaeKbn.JustifyFull = True
        Me.lblYuukyuFurikaeKbn.Location = New System.Drawing.Point(16, 24)
        Me.lblYuukyuFurikaeKbn.Name = "lblYuukyuFurikaeKbn"
        Me.lblYuukyuFurikaeKbn.Size = New System.Drawing.Size(67, 24)
        Me.lblYuukyuFurikaeKbn.TabIndex = 1752
        Me.lblYuukyuFurikaeKbn.Text = "付与区分"
        '
        'gpbikanYuukyuFuyo
        '
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.lblDay3)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.txtJikanYuukyuFuyoNissu)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.lblColon10)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.lblJikanYuukyuFuyoNissu)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.lblColon9)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.lblJikanYuukyuFuyoKbn)
        Me.gpbikanYuukyuFuyo.Controls.Add(Me.JalnorexGroupBox3)
        Me.gpbikanYuukyuFuyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Me.gpbikanYuukyuFuyo.HeaderAppearance = Appearance42
        Me.gpbikanYuukyuFuyo.Location = New System.Drawing.Point(416, 216)
        Me.gpbikanYuukyuFuyo.Name = "gpbikanYuukyuFuyo"
        Me.gpbikanYuukyuFuyo.Size = New System.Drawing.Size(352, 88)
        Me.gpbikanYuukyuFuyo.TabIndex = 10
        Me.gpbikanYuukyuFuyo.Text = "時間単位有休情報"
        '
        'lblDay3
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblDay3.Appearance = Appearance46
        Me.lblDay3.JustifyFull = True
        Me.lblDay3.Location = New System.Drawing.Point(184, 56)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(24, 24)
        Me.lblDay3.TabIndex = 1759
        Me.lblDay3.Text = "日"
        '
        'txtJikanYuukyuFuyoNissu
        '
        Me.txtJikanYuukyuFuyoNissu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtJikanYuukyuFuyoNissu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJikanYuukyuFuyoNissu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtJikanYuukyuFuyoNissu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJikanYuukyuFuyoNissu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJikanYuukyuFuyoNissu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtJikanYuukyuFuyoNissu.Location = New System.Drawing.Point(120, 56)
        Me.txtJikanYuukyuFuyoNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.Name = "txtJikanYuukyuFuyoNissu"
        Me.txtJikanYuukyuFuyoNissu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJikanYuukyuFuyoNissu.Size = New System.Drawing.Size(56, 24)
        Me.txtJikanYuukyuFuyoNissu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJikanYuukyuFuyoNissu.TabIndex = 11
        Me.txtJikanYuukyuFuyoNissu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJikanYuukyuFuyoNissu.Value = Nothing
        '
        'lblColon10
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance47
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(96, 56)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 1758
        Me.lblColon10.Text = "："
        '
        'lblJikanYuukyuFuyoNissu
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblJikanYuukyuFuyoNissu.Appearance = Appearance37
        Me.lblJikanYuukyuFuyoNissu.JustifyFull = True
        Me.lblJikanYuukyuFuyoNissu.Location = New System.Drawing.Point(16, 56)
        Me.lblJikanYuukyuFuyoNissu.Name = "lblJikanYuukyuFuyoNissu"
        Me.lblJikanYuukyuFuyoNissu.Size = New System.Drawing.Size(67, 24)
        Me.lblJikanYuukyuFuyoNissu.TabIndex = 1757
        Me.lblJikanYuukyuFuyoNissu.Text = "付与日数"
        '
        'lblColon9
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance41
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(96, 24)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 1753
        Me.lblColon9.Text = "："
        '
        'lblJikanYuukyuFuyoKbn
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblJikanYuukyuFuyoKbn.Appearance = Appearance44
        Me.lblJikanYuukyuFuyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJikanYuukyuFuyoKbn.JustifyFull = True
        Me.lblJikanYuukyuFuyoKbn.Location = New System.Drawing.Point(16, 24)
        Me.lblJikanYuukyuFuyoKbn.Name = "lblJikanYuukyuFuyoKbn"
        Me.lblJikanYuukyuFuyoKbn.Size = New System.Drawing.Size(67, 24)
        Me.lblJikanYuukyuFuyoKbn.TabIndex = 1752
        Me.lblJikanYuukyuFuyoKbn.Text = "付与区分"
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.JalnorexGroupBox3.Controls.Add(Me.optJikanYuukyuFuyoKbn2)
        Me.JalnorexGroupBox3.Controls.Add(Me.optJikanYuukyuFuyoKbn1)
        Appearance36.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = Appearance36
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(120, 24)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(200, 24)
        Me.JalnorexGroupBox3.TabIndex = 10
        '
        'optJikanYuukyuFuyoKbn2
        '
        Me.optJikanYuukyuFuyoKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanYuukyuFuyoKbn2.Location = New System.Drawing.Point(96, 0)
        Me.optJikanYuukyuFuyoKbn2.Name = "optJikanYuukyuFuyoKbn2"
        Me.optJikanYuukyuFuyoKbn2.Size = New System.Drawing.Size(96, 24)
        Me.optJikanYuukyuFuyoKbn2.TabIndex = 12
        Me.optJikanYuukyuFuyoKbn2.Text = "有休なし"
        '
        'optJikanYuukyuFuyoKbn1
        '
        Me.optJikanYuukyuFuyoKbn1.Checked = True
        Me.optJikanYuukyuFuyoKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanYuukyuFuyoKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optJikanYuukyuFuyoKbn1.Name = "optJikanYuukyuFuyoKbn1"
        Me.optJikanYuukyuFuyoKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optJikanYuukyuFuyoKbn1.TabIndex = 11
        Me.optJikanYuukyuFuyoKbn1.TabStop = True
        Me.optJikanYuukyuFuyoKbn1.Text = "有休あり"
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance45
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 61
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        '
        'optShainSentaku3
        '
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 4
        Me.optShainSentaku3.Text = "退職"
        '
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 3
        Me.optShainSentaku2.Text = "在職"
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 2
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        '
        'lblShainName
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance39
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1752
        '
        'lblBukaName
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance40
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1751
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.JalnorexGroupBox1.Controls.Add(Me.optFuyoKbn1)
        Me.JalnorexGroupBox1.Controls.Add(Me.optFuyoKbn2)
        Appearance23.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance23
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(136, 96)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(232, 24)
        Me.JalnorexGroupBox1.TabIndex = 3
        '
        'optFuyoKbn1
        '
        Me.optFuyoKbn1.Checked = True
        Me.optFuyoKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFuyoKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optFuyoKbn1.Name = "optFuyoKbn1"
        Me.optFuyoKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optFuyoKbn1.TabIndex = 6
        Me.optFuyoKbn1.TabStop = True
        Me.optFuyoKbn1.Text = "有休あり"
        '
        'optFuyoKbn2
        '
        Me.optFuyoKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFuyoKbn2.Location = New System.Drawing.Point(104, 0)
        Me.optFuyoKbn2.Name = "optFuyoKbn2"
        Me.optFuyoKbn2.Size = New System.Drawing.Size(96, 24)
        Me.optFuyoKbn2.TabIndex = 7
        Me.optFuyoKbn2.Text = "有休なし"
        '
        'JalnorexGuide21
        '
        Me.JalnorexGuide21.ColumnFormats = Nothing
        Me.JalnorexGuide21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexGuide21.GuideFormType = Nothing
        Me.JalnorexGuide21.GuidePosition = Jalnorex.Ixvorio.Framework.UI.JalnorexGuide2.GuidePos.Default
        Me.JalnorexGuide21.GuidePositionID = Nothing
        Me.JalnorexGuide21.GuideSize = New System.Drawing.Size(304, 400)
        Me.JalnorexGuide21.NarrowMRowSheetPosition = New GrapeCity.Win.ElTabelle.MPosition(0, 0, 0)
        Me.JalnorexGuide21.NarrowWorkSheetPosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        Me.JalnorexGuide21.TargetMRowSheetPosition = New GrapeCity.Win.ElTabelle.MPosition(0, 0, 0)
        Me.JalnorexGuide21.TargetWorkSheetPosition = New GrapeCity.Win.ElTabelle.Position(0, 0)
        '
        'lblYuukyuKijunDay1
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDay1.Appearance = Appearance18
        Me.lblYuukyuKijunDay1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblYuukyuKijunDay1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunDay1.JustifyFull = True
        Me.lblYuukyuKijunDay1.Location = New System.Drawing.Point(618, 316)
        Me.lblYuukyuKijunDay1.Name = "lblYuukyuKijunDay1"
        Me.lblYuukyuKijunDay1.Size = New System.Drawing.Size(16, 24)
        Me.lblYuukyuKijunDay1.TabIndex = 1757
        Me.lblYuukyuKijunDay1.Text = "日"
        '
        'txtYuukyuKijunDay1
        '
        Me.txtYuukyuKijunDay1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtYuukyuKijunDay1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunDay1.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtYuukyuKijunDay1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunDay1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuKijunDay1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunDay1.Location = New System.Drawing.Point(586, 316)
        Me.txtYuukyuKijunDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtYuukyuKijunDay1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtYuukyuKijunDay1.Name = "txtYuukyuKijunDay1"
        Me.txtYuukyuKijunDay1.ReadOnly = True
        Me.txtYuukyuKijunDay1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYuukyuKijunDay1.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunDay1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay1.TabIndex = 13
        Me.txtYuukyuKijunDay1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtYuukyuKijunDay1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunDay1.Value = Nothing
        '
        'lblYuukyuKijunMonth1
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunMonth1.Appearance = Appearance19
        Me.lblYuukyuKijunMonth1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblYuukyuKijunMonth1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunMonth1.JustifyFull = True
        Me.lblYuukyuKijunMonth1.Location = New System.Drawing.Point(570, 316)
        Me.lblYuukyuKijunMonth1.Name = "lblYuukyuKijunMonth1"
        Me.lblYuukyuKijunMonth1.Size = New System.Drawing.Size(16, 24)
        Me.lblYuukyuKijunMonth1.TabIndex = 1756
        Me.lblYuukyuKijunMonth1.Text = "月"
        '
        'txtYuukyuKijunMonth1
        '
        Me.txtYuukyuKijunMonth1.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtYuukyuKijunMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtYuukyuKijunMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunMonth1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuKijunMonth1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunMonth1.Location = New System.Drawing.Point(536, 316)
        Me.txtYuukyuKijunMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtYuukyuKijunMonth1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtYuukyuKijunMonth1.Name = "txtYuukyuKijunMonth1"
        Me.txtYuukyuKijunMonth1.ReadOnly = True
        Me.txtYuukyuKijunMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYuukyuKijunMonth1.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunMonth1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth1.TabIndex = 12
        Me.txtYuukyuKijunMonth1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtYuukyuKijunMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunMonth1.Value = Nothing
        '
        'btnYuukyuKijunDate1
        '
        Me.btnYuukyuKijunDate1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnYuukyuKijunDate1.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnYuukyuKijunDate1.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnYuukyuKijunDate1.DropDownCalendar.Size = New System.Drawing.Size(158, 165)
        Me.btnYuukyuKijunDate1.DropDownCalendar.UseHeaderFormat = True
        Me.btnYuukyuKijunDate1.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnYuukyuKijunDate1.Location = New System.Drawing.Point(638, 316)
        Me.btnYuukyuKijunDate1.Name = "btnYuukyuKijunDate1"
        Me.btnYuukyuKijunDate1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnYuukyuKijunDate1.Size = New System.Drawing.Size(19, 20)
        Me.btnYuukyuKijunDate1.TabIndex = 1755
        Me.btnYuukyuKijunDate1.TabStop = False
        Me.btnYuukyuKijunDate1.Value = Nothing
        '
        'lblYuukyuKijunDate12
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate12.Appearance = Appearance21
        Me.lblYuukyuKijunDate12.JustifyFull = True
        Me.lblYuukyuKijunDate12.Location = New System.Drawing.Point(432, 337)
        Me.lblYuukyuKijunDate12.Name = "lblYuukyuKijunDate12"
        Me.lblYuukyuKijunDate12.Size = New System.Drawing.Size(225, 24)
        Me.lblYuukyuKijunDate12.TabIndex = 1760
        Me.lblYuukyuKijunDate12.Text = "（全社で統一した起算日がある場合）"
        '
        'lblColon12
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance20
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(512, 317)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 1759
        Me.lblColon12.Text = "："
        '
        'lblYuukyuKijunDate1
        '
        Me.lblYuukyuKijunDate1.AllowDrop = True
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate1.Appearance = Appearance22
        Me.lblYuukyuKijunDate1.JustifyFull = True
        Me.lblYuukyuKijunDate1.Location = New System.Drawing.Point(432, 317)
        Me.lblYuukyuKijunDate1.Name = "lblYuukyuKijunDate1"
        Me.lblYuukyuKijunDate1.Size = New System.Drawing.Size(72, 24)
        Me.lblYuukyuKijunDate1.TabIndex = 1758
        Me.lblYuukyuKijunDate1.Text = "基準日"
        '
        'lblYuukyuKijunDate22
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate22.Appearance = Appearance24
        Me.lblYuukyuKijunDate22.JustifyFull = True
        Me.lblYuukyuKijunDate22.Location = New System.Drawing.Point(434, 384)
        Me.lblYuukyuKijunDate22.Name = "lblYuukyuKijunDate22"
        Me.lblYuukyuKijunDate22.Size = New System.Drawing.Size(334, 24)
        Me.lblYuukyuKijunDate22.TabIndex = 1768
        Me.lblYuukyuKijunDate22.Text = "（中途入社など、全社統一起算日以外の基準日がある場合）"
        '
        'txtYuukyuKijunMonth2
        '
        Me.txtYuukyuKijunMonth2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtYuukyuKijunMonth2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKijunMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtYuukyuKijunMonth2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYuukyuKijunMonth2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunMonth2.Location = New System.Drawing.Point(536, 363)
        Me.txtYuukyuKijunMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtYuukyuKijunMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunMonth2.Name = "txtYuukyuKijunMonth2"
        Me.txtYuukyuKijunMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYuukyuKijunMonth2.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunMonth2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth2.TabIndex = 14
        Me.txtYuukyuKijunMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunMonth2.Value = Nothing
        '
        'lblColon13
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance25
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(514, 364)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 1767
        Me.lblColon13.Text = "："
        '
        'lblYuukyuKijunDate2
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate2.Appearance = Appearance26
        Me.lblYuukyuKijunDate2.JustifyFull = True
        Me.lblYuukyuKijunDate2.Location = New System.Drawing.Point(434, 365)
        Me.lblYuukyuKijunDate2.Name = "lblYuukyuKijunDate2"
        Me.lblYuukyuKijunDate2.Size = New System.Drawing.Size(74, 24)
        Me.lblYuukyuKijunDate2.TabIndex = 1766
        Me.lblYuukyuKijunDate2.Text = "基準日２"
        '
        'btnYuukyuKijunDate2
        '
        Me.btnYuukyuKijunDate2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnYuukyuKijunDate2.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnYuukyuKijunDate2.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnYuukyuKijunDate2.DropDownCalendar.Size = New System.Drawing.Size(158, 165)
        Me.btnYuukyuKijunDate2.DropDownCalendar.UseHeaderFormat = True
        Me.btnYuukyuKijunDate2.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnYuukyuKijunDate2.Location = New System.Drawing.Point(638, 363)
        Me.btnYuukyuKijunDate2.Name = "btnYuukyuKijunDate2"
        Me.btnYuukyuKijunDate2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.btnYuukyuKijunDate2.Size = New System.Drawing.Size(19, 20)
        Me.btnYuukyuKijunDate2.TabIndex = 1763
        Me.btnYuukyuKijunDate2.TabStop = False
        Me.btnYuukyuKijunDate2.Value = Nothing
        '
        'lblYuukyuKijunMonth2
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunMonth2.Appearance = Appearance27
        Me.lblYuukyuKijunMonth2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunMonth2.JustifyFull = True
        Me.lblYuukyuKijunMonth2.Location = New System.Drawing.Point(570, 364)
        Me.lblYuukyuKijunMonth2.Name = "lblYuukyuKijunMonth2"
        Me.lblYuukyuKijunMonth2.Size = New System.Drawing.Size(16, 20)
        Me.lblYuukyuKijunMonth2.TabIndex = 1765
        Me.lblYuukyuKijunMonth2.Text = "月"
        '
        'lblYuukyuKijunDay2
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDay2.Appearance = Appearance28
        Me.lblYuukyuKijunDay2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunDay2.JustifyFull = True
        Me.lblYuukyuKijunDay2.Location = New System.Drawing.Point(618, 363)
        Me.lblYuukyuKijunDay2.Name = "lblYuukyuKijunDay2"
        Me.lblYuukyuKijunDay2.Size = New System.Drawing.Size(16, 20)
        Me.lblYuukyuKijunDay2.TabIndex = 1764
        Me.lblYuukyuKijunDay2.Text = "日"
        '
        'txtYuukyuKijunDay2
        '
        Me.txtYuukyuKijunDay2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunDay2.ClearAction = GrapeCity.Win.Input.ClearAction.Empty
        Me.txtYuukyuKijunDay2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKijunDay2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtYuukyuKijunDay2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYuukyuKijunDay2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunDay2.Location = New System.Drawing.Point(586, 363)
        Me.txtYuukyuKijunDay2.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtYuukyuKijunDay2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunDay2.Name = "txtYuukyuKijunDay2"
        Me.txtYuukyuKijunDay2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYuukyuKijunDay2.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunDay2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay2.TabIndex = 15
        Me.txtYuukyuKijunDay2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunDay2.Value = Nothing
        '
        'frmNkyShainYukyuInfo
        '
        Me.Controls.Add(Me.txtYuukyuKijunMonth2)
        Me.Controls.Add(Me.lblColon13)
        Me.Controls.Add(Me.btnYuukyuKijunDate2)
        Me.Controls.Add(Me.lblYuukyuKijunMonth2)
        Me.Controls.Add(Me.lblYuukyuKijunDay2)
        Me.Controls.Add(Me.txtYuukyuKijunDay2)
        Me.Controls.Add(Me.lblColon12)
        Me.Controls.Add(Me.lblYuukyuKijunDay1)
        Me.Controls.Add(Me.txtYuukyuKijunDay1)
        Me.Controls.Add(Me.lblYuukyuKijunMonth1)
        Me.Controls.Add(Me.txtYuukyuKijunMonth1)
        Me.Controls.Add(Me.btnYuukyuKijunDate1)
        Me.Controls.Add(Me.JalnorexGroupBox1)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.gpbikanYuukyuFuyo)
        Me.Controls.Add(Me.gpbYuukyuFuri)
        Me.Controls.Add(Me.gpbJikan)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblFuyoKbn)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.lblYuukyuKijunDate12)
        Me.Controls.Add(Me.lblYuukyuKijunDate22)
        Me.Controls.Add(Me.lblYuukyuKijunDate1)
        Me.Controls.Add(Me.lblYuukyuKijunDate2)
        Me.Name = "frmNkyShainYukyuInfo"
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate2, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate1, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate22, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate12, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.lblFuyoKbn, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.gpbJikan, 0)
        Me.Controls.SetChildIndex(Me.gpbYuukyuFuri, 0)
        Me.Controls.SetChildIndex(Me.gpbikanYuukyuFuyo, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.btnYuukyuKijunDate1, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunMonth1, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunMonth1, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunDay1, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDay1, 0)
        Me.Controls.SetChildIndex(Me.lblColon12, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunDay2, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDay2, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunMonth2, 0)
        Me.Controls.SetChildIndex(Me.btnYuukyuKijunDate2, 0)
        Me.Controls.SetChildIndex(Me.lblColon13, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunMonth2, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbJikan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJikan.ResumeLayout(False)
        CType(Me.txtZenkaiFuyoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoushinMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKasanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoushinStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoGendoDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox2.ResumeLayout(False)
        CType(Me.gpbYuukyuFuri, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuFuri.ResumeLayout(False)
        CType(Me.gpbikanYuukyuFuyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbikanYuukyuFuyo.ResumeLayout(False)
        CType(Me.txtJikanYuukyuFuyoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox3.ResumeLayout(False)
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.txtYuukyuKijunDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKijunMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnYuukyuKijunDate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKijunMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnYuukyuKijunDate2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKijunDay2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Public Class frmNkyBasicInfo
    Inherits frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyBasicInfo))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SheetToolTipDataCollection2 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbInputMethod = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.pnlJuminzeiNouhuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.lblJuminzeiNouhuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.optJuminzeiNouhuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optJuminzeiNouhuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblJuminzeiNouhuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexLabel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboShainHyojiJunKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainjunKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.pnlMeisaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.optMeisaiKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMeisaiKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblMeisaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbShainKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optShainKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainKbn3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.pnlJikanKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.optJikanKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optJikanKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblJikanKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdKoyouKbn = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.gpbKyuyoSimeShiharai = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.txtKyuyoShiharaiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtKyuyoSimeDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblKyuyoShiharaiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKyuyoSimeDayDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKyuyoShiharai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKyuyoSimeDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboKyuyoShiharaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.gpbChoshuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optHokenChoshuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optHokenChoshuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbHasuShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optKojoHasuShori3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKojoHasuShori1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKojoHasuShori2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKojoHasuShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShikyuHasuShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbShikyuHasu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optShikyuHasuShori3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShikyuHasuShori2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShikyuHasuShori1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbSikyuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblShikyuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdSikyu = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.grbShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.cboShoyoShahoChoshuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTsukisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShoyoKikanTsukisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblShoyoKikanTsukisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShoyoKiteiKaisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblKaisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShoyoKiteiKaisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShoyoShahoChoshu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.grbShoyoKaisuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblShoyoKaisuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbJyuminChoshuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optJyuminChoshuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optJyuminChoshuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.gpbHokenKakudaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.chkTokuteiTekiyoJigyosho = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
        CType(Me.gpbInputMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputMethod.SuspendLayout()
        Me.pnlJuminzeiNouhuKbn.SuspendLayout()
        CType(Me.cboShainHyojiJunKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMeisaiKbn.SuspendLayout()
        CType(Me.gpbShainKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainKbn.SuspendLayout()
        Me.pnlJikanKbn.SuspendLayout()
        CType(Me.gpbKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKoyouKbn.SuspendLayout()
        Me.dgdKoyouKbn.SuspendLayout()
        CType(Me.shtKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKyuyoSimeShiharai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKyuyoSimeShiharai.SuspendLayout()
        CType(Me.txtKyuyoShiharaiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoSimeDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKyuyoShiharaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbChoshuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbChoshuKbn.SuspendLayout()
        CType(Me.gpbHasuShori, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHasuShori.SuspendLayout()
        CType(Me.gpbShikyuHasu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShikyuHasu.SuspendLayout()
        CType(Me.gpbSikyuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuKbn.SuspendLayout()
        Me.dgdSikyu.SuspendLayout()
        CType(Me.shtSikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbShoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbShoyo.SuspendLayout()
        CType(Me.cboShoyoShahoChoshuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoKikanTsukisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoKiteiKaisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grbShoyoKaisuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbShoyoKaisuInfo.SuspendLayout()
        CType(Me.gpbJyuminChoshuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJyuminChoshuKbn.SuspendLayout()
        CType(Me.gpbHokenKakudaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHokenKakudaiKbn.SuspendLayout()
        CType(Me.chkTokuteiTekiyoJigyosho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMainTitle
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance2
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1642
        Me.lblMainTitle.Text = "会社基本情報"
        '
        'gpbInputMethod
        '
        Me.gpbInputMethod.Controls.Add(Me.pnlJuminzeiNouhuKbn)
        Me.gpbInputMethod.Controls.Add(Me.cboShainHyojiJunKbn)
        Me.gpbInputMethod.Controls.Add(Me.lblColon8)
        Me.gpbInputMethod.Controls.Add(Me.lblShainjunKbn)
        Me.gpbInputMethod.Controls.Add(Me.pnlMeisaiKbn)
        Me.gpbInputMethod.Controls.Add(Me.lblColon1)
        Me.gpbInputMethod.Controls.Add(Me.lblShainKbn)
        Me.gpbInputMethod.Controls.Add(Me.gpbShainKbn)
        Me.gpbInputMethod.Controls.Add(Me.pnlJikanKbn)
        Me.gpbInputMethod.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbInputMethod.HeaderAppearance = Appearance3
        Me.gpbInputMethod.Location = New System.Drawing.Point(8, 40)
        Me.gpbInputMethod.Name = "gpbInputMethod"
        Me.gpbInputMethod.Size = New System.Drawing.Size(488, 194)
        Me.gpbInputMethod.TabIndex = 1
        Me.gpbInputMethod.Text = "入力方法"
        '
        'pnlJuminzeiNouhuKbn
        '
        Me.pnlJuminzeiNouhuKbn.Controls.Add(Me.lblJuminzeiNouhuKbn2)
        Me.pnlJuminzeiNouhuKbn.Controls.Add(Me.optJuminzeiNouhuKbn2)
        Me.pnlJuminzeiNouhuKbn.Controls.Add(Me.optJuminzeiNouhuKbn1)
        Me.pnlJuminzeiNouhuKbn.Controls.Add(Me.lblJuminzeiNouhuKbn1)
        Me.pnlJuminzeiNouhuKbn.Controls.Add(Me.JalnorexLabel4)
        Me.pnlJuminzeiNouhuKbn.Location = New System.Drawing.Point(16, 153)
        Me.pnlJuminzeiNouhuKbn.Name = "pnlJuminzeiNouhuKbn"
        Me.pnlJuminzeiNouhuKbn.Size = New System.Drawing.Size(464, 39)
        Me.pnlJuminzeiNouhuKbn.TabIndex = 1454
        '
        'lblJuminzeiNouhuKbn2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblJuminzeiNouhuKbn2.Appearance = Appearance6
        Me.lblJuminzeiNouhuKbn2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJuminzeiNouhuKbn2.JustifyFull = True
        Me.lblJuminzeiNouhuKbn2.Location = New System.Drawing.Point(0, 17)
        Me.lblJuminzeiNouhuKbn2.Name = "lblJuminzeiNouhuKbn2"
        Me.lblJuminzeiNouhuKbn2.Size = New System.Drawing.Size(168, 19)
        Me.lblJuminzeiNouhuKbn2.TabIndex = 1450
        Me.lblJuminzeiNouhuKbn2.Text = "（郵便番号より納付先コードを設定）"
        '
        'optJuminzeiNouhuKbn2
        '
        Me.optJuminzeiNouhuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJuminzeiNouhuKbn2.Location = New System.Drawing.Point(328, 7)
        Me.optJuminzeiNouhuKbn2.Name = "optJuminzeiNouhuKbn2"
        Me.optJuminzeiNouhuKbn2.Size = New System.Drawing.Size(120, 24)
        Me.optJuminzeiNouhuKbn2.TabIndex = 4
        Me.optJuminzeiNouhuKbn2.Text = "する"
        '
        'optJuminzeiNouhuKbn1
        '
        Me.optJuminzeiNouhuKbn1.Checked = True
        Me.optJuminzeiNouhuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJuminzeiNouhuKbn1.Location = New System.Drawing.Point(192, 7)
        Me.optJuminzeiNouhuKbn1.Name = "optJuminzeiNouhuKbn1"
        Me.optJuminzeiNouhuKbn1.Size = New System.Drawing.Size(120, 24)
        Me.optJuminzeiNouhuKbn1.TabIndex = 4
        Me.optJuminzeiNouhuKbn1.TabStop = True
        Me.optJuminzeiNouhuKbn1.Text = "しない"
        '
        'lblJuminzeiNouhuKbn1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblJuminzeiNouhuKbn1.Appearance = Appearance7
        Me.lblJuminzeiNouhuKbn1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJuminzeiNouhuKbn1.JustifyFull = True
        Me.lblJuminzeiNouhuKbn1.Location = New System.Drawing.Point(0, 0)
        Me.lblJuminzeiNouhuKbn1.Name = "lblJuminzeiNouhuKbn1"
        Me.lblJuminzeiNouhuKbn1.Size = New System.Drawing.Size(168, 19)
        Me.lblJuminzeiNouhuKbn1.TabIndex = 1448
        Me.lblJuminzeiNouhuKbn1.Text = "住民税納付先自動設定"
        '
        'JalnorexLabel4
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.JalnorexLabel4.Appearance = Appearance8
        Me.JalnorexLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel4.JustifyFull = True
        Me.JalnorexLabel4.Location = New System.Drawing.Point(176, 7)
        Me.JalnorexLabel4.Name = "JalnorexLabel4"
        Me.JalnorexLabel4.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel4.TabIndex = 1449
        Me.JalnorexLabel4.Text = "："
        '
        'cboShainHyojiJunKbn
        '
        Me.cboShainHyojiJunKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboShainHyojiJunKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShainHyojiJunKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainHyojiJunKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShainHyojiJunKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "部課・社員コード順", Nothing, "0"), New GrapeCity.Win.Input.ComboItem(0, Nothing, "社員コード順", Nothing, "1"), New GrapeCity.Win.Input.ComboItem(0, Nothing, "支給日・部課・社員コード順", Nothing, "2"), New GrapeCity.Win.Input.ComboItem(0, Nothing, "支給日・社員コード順", Nothing, "3")})
        Me.cboShainHyojiJunKbn.Location = New System.Drawing.Point(208, 77)
        Me.cboShainHyojiJunKbn.Name = "cboShainHyojiJunKbn"
        Me.cboShainHyojiJunKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainHyojiJunKbn.Size = New System.Drawing.Size(240, 22)
        Me.cboShainHyojiJunKbn.TabIndex = 2
        Me.cboShainHyojiJunKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShainHyojiJunKbn.Value = ""
        '
        'lblColon8
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance9
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(192, 77)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1453
        Me.lblColon8.Text = "："
        '
        'lblShainjunKbn
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblShainjunKbn.Appearance = Appearance10
        Me.lblShainjunKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainjunKbn.JustifyFull = True
        Me.lblShainjunKbn.Location = New System.Drawing.Point(16, 77)
        Me.lblShainjunKbn.Name = "lblShainjunKbn"
        Me.lblShainjunKbn.Size = New System.Drawing.Size(168, 24)
        Me.lblShainjunKbn.TabIndex = 1452
        Me.lblShainjunKbn.Text = "社員表示順"
        '
        'pnlMeisaiKbn
        '
        Me.pnlMeisaiKbn.Controls.Add(Me.optMeisaiKbn2)
        Me.pnlMeisaiKbn.Controls.Add(Me.optMeisaiKbn1)
        Me.pnlMeisaiKbn.Controls.Add(Me.lblMeisaiKbn)
        Me.pnlMeisaiKbn.Controls.Add(Me.lblColon7)
        Me.pnlMeisaiKbn.Location = New System.Drawing.Point(16, 103)
        Me.pnlMeisaiKbn.Name = "pnlMeisaiKbn"
        Me.pnlMeisaiKbn.Size = New System.Drawing.Size(464, 24)
        Me.pnlMeisaiKbn.TabIndex = 3
        '
        'optMeisaiKbn2
        '
        Me.optMeisaiKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMeisaiKbn2.Location = New System.Drawing.Point(328, 0)
        Me.optMeisaiKbn2.Name = "optMeisaiKbn2"
        Me.optMeisaiKbn2.Size = New System.Drawing.Size(132, 24)
        Me.optMeisaiKbn2.TabIndex = 1
        Me.optMeisaiKbn2.Text = "自動登録モード"
        '
        'optMeisaiKbn1
        '
        Me.optMeisaiKbn1.Checked = True
        Me.optMeisaiKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMeisaiKbn1.Location = New System.Drawing.Point(192, 0)
        Me.optMeisaiKbn1.Name = "optMeisaiKbn1"
        Me.optMeisaiKbn1.Size = New System.Drawing.Size(136, 24)
        Me.optMeisaiKbn1.TabIndex = 1
        Me.optMeisaiKbn1.TabStop = True
        Me.optMeisaiKbn1.Text = "確認登録モード"
        '
        'lblMeisaiKbn
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMeisaiKbn.Appearance = Appearance11
        Me.lblMeisaiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMeisaiKbn.JustifyFull = True
        Me.lblMeisaiKbn.Location = New System.Drawing.Point(0, 0)
        Me.lblMeisaiKbn.Name = "lblMeisaiKbn"
        Me.lblMeisaiKbn.Size = New System.Drawing.Size(168, 24)
        Me.lblMeisaiKbn.TabIndex = 1449
        Me.lblMeisaiKbn.Text = "明細登録方式"
        '
        'lblColon7
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance12
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(176, 0)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1450
        Me.lblColon7.Text = "："
        '
        'lblColon1
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance13
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(192, 16)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1446
        Me.lblColon1.Text = "："
        '
        'lblShainKbn
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblShainKbn.Appearance = Appearance14
        Me.lblShainKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainKbn.JustifyFull = True
        Me.lblShainKbn.Location = New System.Drawing.Point(16, 16)
        Me.lblShainKbn.Name = "lblShainKbn"
        Me.lblShainKbn.Size = New System.Drawing.Size(168, 24)
        Me.lblShainKbn.TabIndex = 1445
        Me.lblShainKbn.Text = "社員コード入力方式"
        '
        'gpbShainKbn
        '
        Me.gpbShainKbn.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.gpbShainKbn.Controls.Add(Me.optShainKbn2)
        Me.gpbShainKbn.Controls.Add(Me.optShainKbn3)
        Me.gpbShainKbn.Controls.Add(Me.optShainKbn1)
        Me.gpbShainKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance15.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainKbn.HeaderAppearance = Appearance15
        Me.gpbShainKbn.Location = New System.Drawing.Point(200, 16)
        Me.gpbShainKbn.Name = "gpbShainKbn"
        Me.gpbShainKbn.Size = New System.Drawing.Size(168, 88)
        Me.gpbShainKbn.TabIndex = 1
        '
        'optShainKbn2
        '
        Me.optShainKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainKbn2.Location = New System.Drawing.Point(8, 19)
        Me.optShainKbn2.Name = "optShainKbn2"
        Me.optShainKbn2.Size = New System.Drawing.Size(152, 19)
        Me.optShainKbn2.TabIndex = 1
        Me.optShainKbn2.Text = "任意(数字のみ)"
        '
        'optShainKbn3
        '
        Me.optShainKbn3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainKbn3.Location = New System.Drawing.Point(8, 41)
        Me.optShainKbn3.Name = "optShainKbn3"
        Me.optShainKbn3.Size = New System.Drawing.Size(152, 18)
        Me.optShainKbn3.TabIndex = 1
        Me.optShainKbn3.Text = "任意（英数字）"
        '
        'optShainKbn1
        '
        Me.optShainKbn1.Checked = True
        Me.optShainKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optShainKbn1.Name = "optShainKbn1"
        Me.optShainKbn1.Size = New System.Drawing.Size(152, 17)
        Me.optShainKbn1.TabIndex = 1
        Me.optShainKbn1.TabStop = True
        Me.optShainKbn1.Text = "自動ナンバリング"
        '
        'pnlJikanKbn
        '
        Me.pnlJikanKbn.Controls.Add(Me.optJikanKbn2)
        Me.pnlJikanKbn.Controls.Add(Me.optJikanKbn1)
        Me.pnlJikanKbn.Controls.Add(Me.lblJikanKbn2)
        Me.pnlJikanKbn.Controls.Add(Me.lblColon4)
        Me.pnlJikanKbn.Location = New System.Drawing.Point(16, 128)
        Me.pnlJikanKbn.Name = "pnlJikanKbn"
        Me.pnlJikanKbn.Size = New System.Drawing.Size(464, 24)
        Me.pnlJikanKbn.TabIndex = 4
        '
        'optJikanKbn2
        '
        Me.optJikanKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanKbn2.Location = New System.Drawing.Point(328, 0)
        Me.optJikanKbn2.Name = "optJikanKbn2"
        Me.optJikanKbn2.Size = New System.Drawing.Size(120, 24)
        Me.optJikanKbn2.TabIndex = 4
        Me.optJikanKbn2.Text = "分単位"
        '
        'optJikanKbn1
        '
        Me.optJikanKbn1.Checked = True
        Me.optJikanKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanKbn1.Location = New System.Drawing.Point(192, 0)
        Me.optJikanKbn1.Name = "optJikanKbn1"
        Me.optJikanKbn1.Size = New System.Drawing.Size(120, 24)
        Me.optJikanKbn1.TabIndex = 4
        Me.optJikanKbn1.TabStop = True
        Me.optJikanKbn1.Text = "時間単位"
        '
        'lblJikanKbn2
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblJikanKbn2.Appearance = Appearance16
        Me.lblJikanKbn2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJikanKbn2.JustifyFull = True
        Me.lblJikanKbn2.Location = New System.Drawing.Point(0, 0)
        Me.lblJikanKbn2.Name = "lblJikanKbn2"
        Me.lblJikanKbn2.Size = New System.Drawing.Size(168, 24)
        Me.lblJikanKbn2.TabIndex = 1448
        Me.lblJikanKbn2.Text = "１時間未満の入力時間単位"
        '
        'lblColon4
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance17
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(176, 0)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1449
        Me.lblColon4.Text = "："
        '
        'gpbKoyouKbn
        '
        Me.gpbKoyouKbn.Controls.Add(Me.linRight)
        Me.gpbKoyouKbn.Controls.Add(Me.linLeft)
        Me.gpbKoyouKbn.Controls.Add(Me.linBottom)
        Me.gpbKoyouKbn.Controls.Add(Me.linTop)
        Me.gpbKoyouKbn.Controls.Add(Me.dgdKoyouKbn)
        Me.gpbKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance18.ForeColor = System.Drawing.Color.Blue
        Me.gpbKoyouKbn.HeaderAppearance = Appearance18
        Me.gpbKoyouKbn.Location = New System.Drawing.Point(504, 40)
        Me.gpbKoyouKbn.Name = "gpbKoyouKbn"
        Me.gpbKoyouKbn.Size = New System.Drawing.Size(336, 192)
        Me.gpbKoyouKbn.TabIndex = 7
        Me.gpbKoyouKbn.Text = "雇用区分"
        '
        'linRight
        '
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeC
        Me.linRight.Location = New System.Drawing.Point(209, 24)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 160)
        Me.linRight.TabIndex = 1218
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeC
        Me.linLeft.Location = New System.Drawing.Point(16, 24)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 160)
        Me.linLeft.TabIndex = 1217
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeA
        Me.linBottom.Location = New System.Drawing.Point(16, 183)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(194, 1)
        Me.linBottom.TabIndex = 1216
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeA
        Me.linTop.Location = New System.Drawing.Point(16, 24)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(194, 1)
        Me.linTop.TabIndex = 1215
        Me.linTop.TabStop = False
        '
        'dgdKoyouKbn
        '
        Me.dgdKoyouKbn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKoyouKbn.Controls.Add(Me.shtKoyouKbn)
        Me.dgdKoyouKbn.KeepHighlighted = False
        Me.dgdKoyouKbn.Location = New System.Drawing.Point(16, 24)
        Me.dgdKoyouKbn.Name = "dgdKoyouKbn"
        Me.dgdKoyouKbn.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdKoyouKbn.ShowTabs = False
        Me.dgdKoyouKbn.Size = New System.Drawing.Size(194, 160)
        Me.dgdKoyouKbn.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKoyouKbn.TabIndex = 9
        '
        'shtKoyouKbn
        '
        Me.shtKoyouKbn.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKoyouKbn.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtKoyouKbn.Data = CType(resources.GetObject("shtKoyouKbn.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKoyouKbn.EnterMoveDirection = Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx.Direction.Right
        Me.shtKoyouKbn.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.None
        Me.shtKoyouKbn.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKoyouKbn.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKoyouKbn.Location = New System.Drawing.Point(0, 0)
        Me.shtKoyouKbn.Name = "shtKoyouKbn"
        Me.shtKoyouKbn.Size = New System.Drawing.Size(194, 160)
        Me.shtKoyouKbn.TabIndex = 9
        Me.shtKoyouKbn.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'gpbKyuyoSimeShiharai
        '
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.txtKyuyoShiharaiDay)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.txtKyuyoSimeDay)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblKyuyoShiharaiDay)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblKyuyoSimeDayDay)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblColon3)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblColon2)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblKyuyoShiharai)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.lblKyuyoSimeDay)
        Me.gpbKyuyoSimeShiharai.Controls.Add(Me.cboKyuyoShiharaiKbn)
        Me.gpbKyuyoSimeShiharai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance20.ForeColor = System.Drawing.Color.Blue
        Me.gpbKyuyoSimeShiharai.HeaderAppearance = Appearance20
        Me.gpbKyuyoSimeShiharai.Location = New System.Drawing.Point(8, 240)
        Me.gpbKyuyoSimeShiharai.Name = "gpbKyuyoSimeShiharai"
        Me.gpbKyuyoSimeShiharai.Size = New System.Drawing.Size(488, 56)
        Me.gpbKyuyoSimeShiharai.TabIndex = 2
        Me.gpbKyuyoSimeShiharai.Text = "給与締・支払"
        '
        'txtKyuyoShiharaiDay
        '
        Me.txtKyuyoShiharaiDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShiharaiDay.ClearAction = GrapeCity.Win.Input.ClearAction.SetEmpty
        Me.txtKyuyoShiharaiDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.txtKyuyoShiharaiDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKyuyoShiharaiDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShiharaiDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShiharaiDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKyuyoShiharaiDay.Location = New System.Drawing.Point(320, 24)
        Me.txtKyuyoShiharaiDay.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShiharaiDay.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtKyuyoShiharaiDay.Name = "txtKyuyoShiharaiDay"
        Me.txtKyuyoShiharaiDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoShiharaiDay.Size = New System.Drawing.Size(24, 24)
        Me.txtKyuyoShiharaiDay.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShiharaiDay.TabIndex = 5
        Me.txtKyuyoShiharaiDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShiharaiDay.Value = Nothing
        '
        'txtKyuyoSimeDay
        '
        Me.txtKyuyoSimeDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoSimeDay.ClearAction = GrapeCity.Win.Input.ClearAction.SetEmpty
        Me.txtKyuyoSimeDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.txtKyuyoSimeDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKyuyoSimeDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoSimeDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoSimeDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKyuyoSimeDay.Location = New System.Drawing.Point(72, 24)
        Me.txtKyuyoSimeDay.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoSimeDay.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtKyuyoSimeDay.Name = "txtKyuyoSimeDay"
        Me.txtKyuyoSimeDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKyuyoSimeDay.Size = New System.Drawing.Size(32, 24)
        Me.txtKyuyoSimeDay.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoSimeDay.TabIndex = 3
        Me.txtKyuyoSimeDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoSimeDay.Value = Nothing
        '
        'lblKyuyoShiharaiDay
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKyuyoShiharaiDay.Appearance = Appearance22
        Me.lblKyuyoShiharaiDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShiharaiDay.JustifyFull = True
        Me.lblKyuyoShiharaiDay.Location = New System.Drawing.Point(352, 24)
        Me.lblKyuyoShiharaiDay.Name = "lblKyuyoShiharaiDay"
        Me.lblKyuyoShiharaiDay.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShiharaiDay.TabIndex = 1452
        Me.lblKyuyoShiharaiDay.Text = "日"
        '
        'lblKyuyoSimeDayDay
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblKyuyoSimeDayDay.Appearance = Appearance23
        Me.lblKyuyoSimeDayDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoSimeDayDay.JustifyFull = True
        Me.lblKyuyoSimeDayDay.Location = New System.Drawing.Point(112, 24)
        Me.lblKyuyoSimeDayDay.Name = "lblKyuyoSimeDayDay"
        Me.lblKyuyoSimeDayDay.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoSimeDayDay.TabIndex = 1451
        Me.lblKyuyoSimeDayDay.Text = "日"
        '
        'lblColon3
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance24
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(240, 24)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1449
        Me.lblColon3.Text = "："
        '
        'lblColon2
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance25
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(56, 24)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1448
        Me.lblColon2.Text = "："
        '
        'lblKyuyoShiharai
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblKyuyoShiharai.Appearance = Appearance26
        Me.lblKyuyoShiharai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShiharai.JustifyFull = True
        Me.lblKyuyoShiharai.Location = New System.Drawing.Point(200, 24)
        Me.lblKyuyoShiharai.Name = "lblKyuyoShiharai"
        Me.lblKyuyoShiharai.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoShiharai.TabIndex = 1447
        Me.lblKyuyoShiharai.Text = "支払"
        '
        'lblKyuyoSimeDay
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblKyuyoSimeDay.Appearance = Appearance27
        Me.lblKyuyoSimeDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoSimeDay.JustifyFull = True
        Me.lblKyuyoSimeDay.Location = New System.Drawing.Point(16, 24)
        Me.lblKyuyoSimeDay.Name = "lblKyuyoSimeDay"
        Me.lblKyuyoSimeDay.Size = New System.Drawing.Size(32, 24)
        Me.lblKyuyoSimeDay.TabIndex = 1446
        Me.lblKyuyoSimeDay.Text = "締日"
        '
        'cboKyuyoShiharaiKbn
        '
        Me.cboKyuyoShiharaiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboKyuyoShiharaiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKyuyoShiharaiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKyuyoShiharaiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKyuyoShiharaiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "当月", Nothing, "0"), New GrapeCity.Win.Input.ComboItem(0, Nothing, "翌月", Nothing, "1")})
        Me.cboKyuyoShiharaiKbn.Location = New System.Drawing.Point(256, 24)
        Me.cboKyuyoShiharaiKbn.Name = "cboKyuyoShiharaiKbn"
        Me.cboKyuyoShiharaiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKyuyoShiharaiKbn.Size = New System.Drawing.Size(56, 24)
        Me.cboKyuyoShiharaiKbn.TabIndex = 4
        Me.cboKyuyoShiharaiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKyuyoShiharaiKbn.Value = ""
        '
        'gpbChoshuKbn
        '
        Me.gpbChoshuKbn.Controls.Add(Me.optHokenChoshuKbn1)
        Me.gpbChoshuKbn.Controls.Add(Me.optHokenChoshuKbn2)
        Me.gpbChoshuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.gpbChoshuKbn.HeaderAppearance = Appearance21
        Me.gpbChoshuKbn.Location = New System.Drawing.Point(8, 304)
        Me.gpbChoshuKbn.Name = "gpbChoshuKbn"
        Me.gpbChoshuKbn.Size = New System.Drawing.Size(240, 56)
        Me.gpbChoshuKbn.TabIndex = 3
        Me.gpbChoshuKbn.Text = "社会保険料の徴収形態"
        '
        'optHokenChoshuKbn1
        '
        Me.optHokenChoshuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optHokenChoshuKbn1.Location = New System.Drawing.Point(16, 24)
        Me.optHokenChoshuKbn1.Name = "optHokenChoshuKbn1"
        Me.optHokenChoshuKbn1.Size = New System.Drawing.Size(98, 24)
        Me.optHokenChoshuKbn1.TabIndex = 6
        Me.optHokenChoshuKbn1.Text = "当月徴収"
        '
        'optHokenChoshuKbn2
        '
        Me.optHokenChoshuKbn2.Checked = True
        Me.optHokenChoshuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optHokenChoshuKbn2.Location = New System.Drawing.Point(126, 24)
        Me.optHokenChoshuKbn2.Name = "optHokenChoshuKbn2"
        Me.optHokenChoshuKbn2.Size = New System.Drawing.Size(98, 24)
        Me.optHokenChoshuKbn2.TabIndex = 6
        Me.optHokenChoshuKbn2.TabStop = True
        Me.optHokenChoshuKbn2.Text = "翌月徴収"
        '
        'gpbHasuShori
        '
        Me.gpbHasuShori.Controls.Add(Me.optKojoHasuShori3)
        Me.gpbHasuShori.Controls.Add(Me.optKojoHasuShori1)
        Me.gpbHasuShori.Controls.Add(Me.optKojoHasuShori2)
        Me.gpbHasuShori.Controls.Add(Me.lblColon6)
        Me.gpbHasuShori.Controls.Add(Me.lblKojoHasuShori)
        Me.gpbHasuShori.Controls.Add(Me.lblColon5)
        Me.gpbHasuShori.Controls.Add(Me.lblShikyuHasuShori)
        Me.gpbHasuShori.Controls.Add(Me.gpbShikyuHasu)
        Me.gpbHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance28.ForeColor = System.Drawing.Color.Blue
        Me.gpbHasuShori.HeaderAppearance = Appearance28
        Me.gpbHasuShori.Location = New System.Drawing.Point(8, 432)
        Me.gpbHasuShori.Name = "gpbHasuShori"
        Me.gpbHasuShori.Size = New System.Drawing.Size(488, 88)
        Me.gpbHasuShori.TabIndex = 6
        Me.gpbHasuShori.Text = "端数処理"
        '
        'optKojoHasuShori3
        '
        Me.optKojoHasuShori3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optKojoHasuShori3.Location = New System.Drawing.Point(312, 56)
        Me.optKojoHasuShori3.Name = "optKojoHasuShori3"
        Me.optKojoHasuShori3.Size = New System.Drawing.Size(88, 24)
        Me.optKojoHasuShori3.TabIndex = 8
        Me.optKojoHasuShori3.Text = "四捨五入"
        '
        'optKojoHasuShori1
        '
        Me.optKojoHasuShori1.Checked = True
        Me.optKojoHasuShori1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optKojoHasuShori1.Location = New System.Drawing.Point(120, 56)
        Me.optKojoHasuShori1.Name = "optKojoHasuShori1"
        Me.optKojoHasuShori1.Size = New System.Drawing.Size(88, 24)
        Me.optKojoHasuShori1.TabIndex = 8
        Me.optKojoHasuShori1.TabStop = True
        Me.optKojoHasuShori1.Text = "切り捨て"
        '
        'optKojoHasuShori2
        '
        Me.optKojoHasuShori2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optKojoHasuShori2.Location = New System.Drawing.Point(216, 56)
        Me.optKojoHasuShori2.Name = "optKojoHasuShori2"
        Me.optKojoHasuShori2.Size = New System.Drawing.Size(88, 24)
        Me.optKojoHasuShori2.TabIndex = 8
        Me.optKojoHasuShori2.Text = "切り上げ"
        '
        'lblColon6
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance29
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(88, 56)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 1456
        Me.lblColon6.Text = "："
        '
        'lblKojoHasuShori
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblKojoHasuShori.Appearance = Appearance30
        Me.lblKojoHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKojoHasuShori.JustifyFull = True
        Me.lblKojoHasuShori.Location = New System.Drawing.Point(16, 56)
        Me.lblKojoHasuShori.Name = "lblKojoHasuShori"
        Me.lblKojoHasuShori.Size = New System.Drawing.Size(58, 24)
        Me.lblKojoHasuShori.TabIndex = 1455
        Me.lblKojoHasuShori.Text = "控除項目"
        '
        'lblColon5
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance31
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(88, 24)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1451
        Me.lblColon5.Text = "："
        '
        'lblShikyuHasuShori
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblShikyuHasuShori.Appearance = Appearance32
        Me.lblShikyuHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyuHasuShori.JustifyFull = True
        Me.lblShikyuHasuShori.Location = New System.Drawing.Point(16, 24)
        Me.lblShikyuHasuShori.Name = "lblShikyuHasuShori"
        Me.lblShikyuHasuShori.Size = New System.Drawing.Size(58, 24)
        Me.lblShikyuHasuShori.TabIndex = 1450
        Me.lblShikyuHasuShori.Text = "支給項目"
        '
        'gpbShikyuHasu
        '
        Me.gpbShikyuHasu.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.gpbShikyuHasu.Controls.Add(Me.optShikyuHasuShori3)
        Me.gpbShikyuHasu.Controls.Add(Me.optShikyuHasuShori2)
        Me.gpbShikyuHasu.Controls.Add(Me.optShikyuHasuShori1)
        Me.gpbShikyuHasu.ForeColor = System.Drawing.SystemColors.ControlText
        Appearance33.ForeColor = System.Drawing.Color.Blue
        Me.gpbShikyuHasu.HeaderAppearance = Appearance33
        Me.gpbShikyuHasu.Location = New System.Drawing.Point(112, 24)
        Me.gpbShikyuHasu.Name = "gpbShikyuHasu"
        Me.gpbShikyuHasu.Size = New System.Drawing.Size(288, 24)
        Me.gpbShikyuHasu.TabIndex = 7
        '
        'optShikyuHasuShori3
        '
        Me.optShikyuHasuShori3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optShikyuHasuShori3.Location = New System.Drawing.Point(200, 0)
        Me.optShikyuHasuShori3.Name = "optShikyuHasuShori3"
        Me.optShikyuHasuShori3.Size = New System.Drawing.Size(88, 24)
        Me.optShikyuHasuShori3.TabIndex = 9
        Me.optShikyuHasuShori3.Text = "四捨五入"
        '
        'optShikyuHasuShori2
        '
        Me.optShikyuHasuShori2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optShikyuHasuShori2.Location = New System.Drawing.Point(104, 0)
        Me.optShikyuHasuShori2.Name = "optShikyuHasuShori2"
        Me.optShikyuHasuShori2.Size = New System.Drawing.Size(88, 24)
        Me.optShikyuHasuShori2.TabIndex = 8
        Me.optShikyuHasuShori2.Text = "切り上げ"
        '
        'optShikyuHasuShori1
        '
        Me.optShikyuHasuShori1.Checked = True
        Me.optShikyuHasuShori1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optShikyuHasuShori1.Location = New System.Drawing.Point(8, 0)
        Me.optShikyuHasuShori1.Name = "optShikyuHasuShori1"
        Me.optShikyuHasuShori1.Size = New System.Drawing.Size(88, 24)
        Me.optShikyuHasuShori1.TabIndex = 7
        Me.optShikyuHasuShori1.TabStop = True
        Me.optShikyuHasuShori1.Text = "切り捨て"
        '
        'gpbSikyuKbn
        '
        Me.gpbSikyuKbn.Controls.Add(Me.lblShikyuKbn)
        Me.gpbSikyuKbn.Controls.Add(Me.JalnorexLine1)
        Me.gpbSikyuKbn.Controls.Add(Me.JalnorexLine2)
        Me.gpbSikyuKbn.Controls.Add(Me.JalnorexLine3)
        Me.gpbSikyuKbn.Controls.Add(Me.JalnorexLine4)
        Me.gpbSikyuKbn.Controls.Add(Me.dgdSikyu)
        Me.gpbSikyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance34.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuKbn.HeaderAppearance = Appearance34
        Me.gpbSikyuKbn.Location = New System.Drawing.Point(504, 240)
        Me.gpbSikyuKbn.Name = "gpbSikyuKbn"
        Me.gpbSikyuKbn.Size = New System.Drawing.Size(336, 112)
        Me.gpbSikyuKbn.TabIndex = 8
        Me.gpbSikyuKbn.Text = "支給区分（支給日が異なる社員がいる場合に使用）"
        '
        'lblShikyuKbn
        '
        Me.lblShikyuKbn.Location = New System.Drawing.Point(212, 38)
        Me.lblShikyuKbn.Name = "lblShikyuKbn"
        Me.lblShikyuKbn.Size = New System.Drawing.Size(118, 60)
        Me.lblShikyuKbn.TabIndex = 1219
        Me.lblShikyuKbn.Text = "会社設定と支給日が異なる場合に設定します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（例：役員、ﾊﾟｰﾄ）"
        '
        'JalnorexLine1
        '
        Me.JalnorexLine1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeC
        Me.JalnorexLine1.Location = New System.Drawing.Point(209, 24)
        Me.JalnorexLine1.Name = "JalnorexLine1"
        Me.JalnorexLine1.Size = New System.Drawing.Size(1, 80)
        Me.JalnorexLine1.TabIndex = 1218
        Me.JalnorexLine1.TabStop = False
        '
        'JalnorexLine2
        '
        Me.JalnorexLine2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeC
        Me.JalnorexLine2.Location = New System.Drawing.Point(16, 24)
        Me.JalnorexLine2.Name = "JalnorexLine2"
        Me.JalnorexLine2.Size = New System.Drawing.Size(1, 80)
        Me.JalnorexLine2.TabIndex = 1217
        Me.JalnorexLine2.TabStop = False
        '
        'JalnorexLine3
        '
        Me.JalnorexLine3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeA
        Me.JalnorexLine3.Location = New System.Drawing.Point(16, 103)
        Me.JalnorexLine3.Name = "JalnorexLine3"
        Me.JalnorexLine3.Size = New System.Drawing.Size(194, 1)
        Me.JalnorexLine3.TabIndex = 1216
        Me.JalnorexLine3.TabStop = False
        '
        'JalnorexLine4
        '
        Me.JalnorexLine4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.TypeA
        Me.JalnorexLine4.Location = New System.Drawing.Point(16, 24)
        Me.JalnorexLine4.Name = "JalnorexLine4"
        Me.JalnorexLine4.Size = New System.Drawing.Size(194, 1)
        Me.JalnorexLine4.TabIndex = 1215
        Me.JalnorexLine4.TabStop = False
        '
        'dgdSikyu
        '
        Me.dgdSikyu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdSikyu.Controls.Add(Me.shtSikyu)
        Me.dgdSikyu.KeepHighlighted = False
        Me.dgdSikyu.Location = New System.Drawing.Point(16, 24)
        Me.dgdSikyu.Name = "dgdSikyu"
        Me.dgdSikyu.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdSikyu.ShowTabs = False
        Me.dgdSikyu.Size = New System.Drawing.Size(194, 80)
        Me.dgdSikyu.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdSikyu.TabIndex = 10
        '
        'shtSikyu
        '
        Me.shtSikyu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtSikyu.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtSikyu.Data = CType(resources.GetObject("shtSikyu.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtSikyu.EnterMoveDirection = Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx.Direction.Right
        Me.shtSikyu.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.None
        Me.shtSikyu.HoldBackColor = System.Drawing.Color.Empty
        Me.shtSikyu.HoldForeColor = System.Drawing.Color.Empty
        Me.shtSikyu.Location = New System.Drawing.Point(0, 0)
        Me.shtSikyu.Name = "shtSikyu"
        Me.shtSikyu.Size = New System.Drawing.Size(194, 80)
        Me.shtSikyu.TabIndex = 10
        Me.shtSikyu.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'grbShoyo
        '
        Me.grbShoyo.Controls.Add(Me.cboShoyoShahoChoshuKbn)
        Me.grbShoyo.Controls.Add(Me.JalnorexLabel2)
        Me.grbShoyo.Controls.Add(Me.JalnorexLabel1)
        Me.grbShoyo.Controls.Add(Me.lblTsukisu)
        Me.grbShoyo.Controls.Add(Me.txtShoyoKikanTsukisu)
        Me.grbShoyo.Controls.Add(Me.lblShoyoKikanTsukisu)
        Me.grbShoyo.Controls.Add(Me.txtShoyoKiteiKaisu)
        Me.grbShoyo.Controls.Add(Me.lblKaisu)
        Me.grbShoyo.Controls.Add(Me.lblShoyoKiteiKaisu)
        Me.grbShoyo.Controls.Add(Me.lblShoyoShahoChoshu)
        Me.grbShoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance36.ForeColor = System.Drawing.Color.Blue
        Me.grbShoyo.HeaderAppearance = Appearance36
        Me.grbShoyo.Location = New System.Drawing.Point(504, 360)
        Me.grbShoyo.Name = "grbShoyo"
        Me.grbShoyo.Size = New System.Drawing.Size(336, 96)
        Me.grbShoyo.TabIndex = 9
        Me.grbShoyo.Text = "賞与設定"
        '
        'cboShoyoShahoChoshuKbn
        '
        Me.cboShoyoShahoChoshuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.cboShoyoShahoChoshuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShoyoShahoChoshuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShoyoShahoChoshuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShoyoShahoChoshuKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "しない", Nothing, "0"), New GrapeCity.Win.Input.ComboItem(0, Nothing, "する", Nothing, "1")})
        Me.cboShoyoShahoChoshuKbn.Location = New System.Drawing.Point(256, 32)
        Me.cboShoyoShahoChoshuKbn.Name = "cboShoyoShahoChoshuKbn"
        Me.cboShoyoShahoChoshuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShoyoShahoChoshuKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboShoyoShahoChoshuKbn.TabIndex = 3
        Me.cboShoyoShahoChoshuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShoyoShahoChoshuKbn.Value = ""
        Me.cboShoyoShahoChoshuKbn.Visible = False
        '
        'JalnorexLabel2
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance51
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(160, 64)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 1460
        Me.JalnorexLabel2.Text = "："
        '
        'JalnorexLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance1
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(160, 32)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel1.TabIndex = 1459
        Me.JalnorexLabel1.Text = "："
        '
        'lblTsukisu
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblTsukisu.Appearance = Appearance37
        Me.lblTsukisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsukisu.JustifyFull = True
        Me.lblTsukisu.Location = New System.Drawing.Point(216, 64)
        Me.lblTsukisu.Name = "lblTsukisu"
        Me.lblTsukisu.Size = New System.Drawing.Size(32, 24)
        Me.lblTsukisu.TabIndex = 1458
        Me.lblTsukisu.Text = "ヶ月"
        '
        'txtShoyoKikanTsukisu
        '
        Me.txtShoyoKikanTsukisu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoKikanTsukisu.ClearAction = GrapeCity.Win.Input.ClearAction.SetEmpty
        Me.txtShoyoKikanTsukisu.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.txtShoyoKikanTsukisu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyoKikanTsukisu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKikanTsukisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoKikanTsukisu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyoKikanTsukisu.Location = New System.Drawing.Point(176, 64)
        Me.txtShoyoKikanTsukisu.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShoyoKikanTsukisu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoKikanTsukisu.Name = "txtShoyoKikanTsukisu"
        Me.txtShoyoKikanTsukisu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoKikanTsukisu.Size = New System.Drawing.Size(32, 24)
        Me.txtShoyoKikanTsukisu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKikanTsukisu.TabIndex = 2
        Me.txtShoyoKikanTsukisu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoKikanTsukisu.Value = Nothing
        '
        'lblShoyoKikanTsukisu
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblShoyoKikanTsukisu.Appearance = Appearance38
        Me.lblShoyoKikanTsukisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoKikanTsukisu.JustifyFull = True
        Me.lblShoyoKikanTsukisu.Location = New System.Drawing.Point(16, 64)
        Me.lblShoyoKikanTsukisu.Name = "lblShoyoKikanTsukisu"
        Me.lblShoyoKikanTsukisu.Size = New System.Drawing.Size(136, 24)
        Me.lblShoyoKikanTsukisu.TabIndex = 1456
        Me.lblShoyoKikanTsukisu.Text = "計算の基礎となった期間"
        '
        'txtShoyoKiteiKaisu
        '
        Me.txtShoyoKiteiKaisu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoKiteiKaisu.ClearAction = GrapeCity.Win.Input.ClearAction.SetEmpty
        Me.txtShoyoKiteiKaisu.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Single]
        Me.txtShoyoKiteiKaisu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyoKiteiKaisu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKiteiKaisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoKiteiKaisu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShoyoKiteiKaisu.Location = New System.Drawing.Point(176, 32)
        Me.txtShoyoKiteiKaisu.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtShoyoKiteiKaisu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoyoKiteiKaisu.Name = "txtShoyoKiteiKaisu"
        Me.txtShoyoKiteiKaisu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoyoKiteiKaisu.Size = New System.Drawing.Size(32, 24)
        Me.txtShoyoKiteiKaisu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Default, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShoyoKiteiKaisu.TabIndex = 1
        Me.txtShoyoKiteiKaisu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoyoKiteiKaisu.Value = Nothing
        '
        'lblKaisu
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblKaisu.Appearance = Appearance39
        Me.lblKaisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKaisu.JustifyFull = True
        Me.lblKaisu.Location = New System.Drawing.Point(216, 32)
        Me.lblKaisu.Name = "lblKaisu"
        Me.lblKaisu.Size = New System.Drawing.Size(32, 24)
        Me.lblKaisu.TabIndex = 1455
        Me.lblKaisu.Text = "回"
        '
        'lblShoyoKiteiKaisu
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblShoyoKiteiKaisu.Appearance = Appearance40
        Me.lblShoyoKiteiKaisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoKiteiKaisu.JustifyFull = True
        Me.lblShoyoKiteiKaisu.Location = New System.Drawing.Point(16, 32)
        Me.lblShoyoKiteiKaisu.Name = "lblShoyoKiteiKaisu"
        Me.lblShoyoKiteiKaisu.Size = New System.Drawing.Size(136, 24)
        Me.lblShoyoKiteiKaisu.TabIndex = 1453
        Me.lblShoyoKiteiKaisu.Text = "支払規定回数"
        '
        'lblShoyoShahoChoshu
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblShoyoShahoChoshu.Appearance = Appearance41
        Me.lblShoyoShahoChoshu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoShahoChoshu.JustifyFull = True
        Me.lblShoyoShahoChoshu.Location = New System.Drawing.Point(246, 12)
        Me.lblShoyoShahoChoshu.Name = "lblShoyoShahoChoshu"
        Me.lblShoyoShahoChoshu.Size = New System.Drawing.Size(84, 24)
        Me.lblShoyoShahoChoshu.TabIndex = 1461
        Me.lblShoyoShahoChoshu.Text = "賞与社保徴収"
        Me.lblShoyoShahoChoshu.Visible = False
        '
        'grbShoyoKaisuInfo
        '
        Me.grbShoyoKaisuInfo.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grbShoyoKaisuInfo.Controls.Add(Me.lblShoyoKaisuInfo)
        Me.grbShoyoKaisuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.grbShoyoKaisuInfo.ForeColor = System.Drawing.Color.Red
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Me.grbShoyoKaisuInfo.HeaderAppearance = Appearance42
        Me.grbShoyoKaisuInfo.Location = New System.Drawing.Point(440, 448)
        Me.grbShoyoKaisuInfo.Name = "grbShoyoKaisuInfo"
        Me.grbShoyoKaisuInfo.Size = New System.Drawing.Size(400, 72)
        Me.grbShoyoKaisuInfo.TabIndex = 1644
        Me.grbShoyoKaisuInfo.Visible = False
        '
        'lblShoyoKaisuInfo
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblShoyoKaisuInfo.Appearance = Appearance43
        Me.lblShoyoKaisuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoKaisuInfo.Location = New System.Drawing.Point(64, 8)
        Me.lblShoyoKaisuInfo.Name = "lblShoyoKaisuInfo"
        Me.lblShoyoKaisuInfo.Size = New System.Drawing.Size(384, 64)
        Me.lblShoyoKaisuInfo.TabIndex = 1644
        Me.lblShoyoKaisuInfo.Text = "（注）年間４回以上の賞与は報酬に該当する場合があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　報酬に該当する" & _
            "場合は、「賞与社保徴収」は「しない」" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　を選択し、社会保険算定時に社会保険算定情報登録・" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　訂正画面で報酬金額に加算し" & _
            "てください。"
        '
        'gpbJyuminChoshuKbn
        '
        Me.gpbJyuminChoshuKbn.Controls.Add(Me.optJyuminChoshuKbn1)
        Me.gpbJyuminChoshuKbn.Controls.Add(Me.optJyuminChoshuKbn2)
        Me.gpbJyuminChoshuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance35.ForeColor = System.Drawing.Color.Blue
        Me.gpbJyuminChoshuKbn.HeaderAppearance = Appearance35
        Me.gpbJyuminChoshuKbn.Location = New System.Drawing.Point(8, 360)
        Me.gpbJyuminChoshuKbn.Name = "gpbJyuminChoshuKbn"
        Me.gpbJyuminChoshuKbn.Size = New System.Drawing.Size(488, 72)
        Me.gpbJyuminChoshuKbn.TabIndex = 5
        Me.gpbJyuminChoshuKbn.Text = "住民税の徴収形態"
        '
        'optJyuminChoshuKbn1
        '
        Me.optJyuminChoshuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optJyuminChoshuKbn1.Location = New System.Drawing.Point(16, 24)
        Me.optJyuminChoshuKbn1.Name = "optJyuminChoshuKbn1"
        Me.optJyuminChoshuKbn1.Size = New System.Drawing.Size(224, 40)
        Me.optJyuminChoshuKbn1.TabIndex = 1
        '
        'optJyuminChoshuKbn2
        '
        Me.optJyuminChoshuKbn2.Checked = True
        Me.optJyuminChoshuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optJyuminChoshuKbn2.Location = New System.Drawing.Point(240, 24)
        Me.optJyuminChoshuKbn2.Name = "optJyuminChoshuKbn2"
        Me.optJyuminChoshuKbn2.Size = New System.Drawing.Size(224, 40)
        Me.optJyuminChoshuKbn2.TabIndex = 1
        Me.optJyuminChoshuKbn2.TabStop = True
        '
        'gpbHokenKakudaiKbn
        '
        Me.gpbHokenKakudaiKbn.Controls.Add(Me.chkTokuteiTekiyoJigyosho)
        Me.gpbHokenKakudaiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Me.gpbHokenKakudaiKbn.HeaderAppearance = Appearance45
        Me.gpbHokenKakudaiKbn.Location = New System.Drawing.Point(256, 304)
        Me.gpbHokenKakudaiKbn.Name = "gpbHokenKakudaiKbn"
        Me.gpbHokenKakudaiKbn.Size = New System.Drawing.Size(240, 56)
        Me.gpbHokenKakudaiKbn.TabIndex = 4
        Me.gpbHokenKakudaiKbn.Text = "社会保険の適用拡大"
        '
        'chkTokuteiTekiyoJigyosho
        '
        Me.chkTokuteiTekiyoJigyosho.Location = New System.Drawing.Point(17, 24)
        Me.chkTokuteiTekiyoJigyosho.Name = "chkTokuteiTekiyoJigyosho"
        Me.chkTokuteiTekiyoJigyosho.Size = New System.Drawing.Size(160, 20)
        Me.chkTokuteiTekiyoJigyosho.TabIndex = 1
        Me.chkTokuteiTekiyoJigyosho.Text = "特定適用事業所に該当"
        '
        'frmNkyBasicInfo
        '
        Me.Controls.Add(Me.gpbHokenKakudaiKbn)
        Me.Controls.Add(Me.gpbJyuminChoshuKbn)
        Me.Controls.Add(Me.grbShoyo)
        Me.Controls.Add(Me.gpbSikyuKbn)
        Me.Controls.Add(Me.gpbHasuShori)
        Me.Controls.Add(Me.gpbChoshuKbn)
        Me.Controls.Add(Me.gpbKyuyoSimeShiharai)
        Me.Controls.Add(Me.gpbKoyouKbn)
        Me.Controls.Add(Me.gpbInputMethod)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.grbShoyoKaisuInfo)
        Me.Name = "frmNkyBasicInfo"
        Me.Controls.SetChildIndex(Me.grbShoyoKaisuInfo, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbInputMethod, 0)
        Me.Controls.SetChildIndex(Me.gpbKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbKyuyoSimeShiharai, 0)
        Me.Controls.SetChildIndex(Me.gpbChoshuKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbHasuShori, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuKbn, 0)
        Me.Controls.SetChildIndex(Me.grbShoyo, 0)
        Me.Controls.SetChildIndex(Me.gpbJyuminChoshuKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbHokenKakudaiKbn, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbInputMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputMethod.ResumeLayout(False)
        Me.pnlJuminzeiNouhuKbn.ResumeLayout(False)
        CType(Me.cboShainHyojiJunKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMeisaiKbn.ResumeLayout(False)
        CType(Me.gpbShainKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainKbn.ResumeLayout(False)
        Me.pnlJikanKbn.ResumeLayout(False)
        CType(Me.gpbKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKoyouKbn.ResumeLayout(False)
        Me.dgdKoyouKbn.ResumeLayout(False)
        CType(Me.shtKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKyuyoSimeShiharai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKyuyoSimeShiharai.ResumeLayout(False)
        CType(Me.txtKyuyoShiharaiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoSimeDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKyuyoShiharaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbChoshuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbChoshuKbn.ResumeLayout(False)
        CType(Me.gpbHasuShori, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHasuShori.ResumeLayout(False)
        CType(Me.gpbShikyuHasu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyuHasu.ResumeLayout(False)
        CType(Me.gpbSikyuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuKbn.ResumeLayout(False)
        Me.dgdSikyu.ResumeLayout(False)
        CType(Me.shtSikyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbShoyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbShoyo.ResumeLayout(False)
        CType(Me.cboShoyoShahoChoshuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoKikanTsukisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoKiteiKaisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grbShoyoKaisuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbShoyoKaisuInfo.ResumeLayout(False)
        CType(Me.gpbJyuminChoshuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJyuminChoshuKbn.ResumeLayout(False)
        CType(Me.gpbHokenKakudaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHokenKakudaiKbn.ResumeLayout(False)
        CType(Me.chkTokuteiTekiyoJigyosho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

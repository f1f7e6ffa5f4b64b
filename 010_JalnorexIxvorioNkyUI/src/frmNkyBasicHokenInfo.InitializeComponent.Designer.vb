Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyBasicHokenInfo
    Inherits frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblHokenZyouhou = New Framework.UI.JalnorexLabel()
        Me.gpbKenpo = New Framework.UI.JalnorexGroupBox()
        Me.txtKosodateRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.lblSen7 = New Framework.UI.JalnorexLabel()
        Me.lblColon30 = New Framework.UI.JalnorexLabel()
        Me.lblKosodateRyoritsu = New Framework.UI.JalnorexLabel()
        Me.btnTokyuHoken = New Framework.UI.JalnorexButton()
        Me.btnJimushoHoken = New Framework.UI.JalnorexButton()
        Me.txtKenpoShoyoJyogen = New Framework.UI.JalnorexNumericEditor()
        Me.lblColon23 = New Framework.UI.JalnorexLabel()
        Me.lblKikinShoyoJyogen1 = New Framework.UI.JalnorexLabel()
        Me.txtKenpoSeiriCode2 = New Framework.UI.JalnorexTextEditor()
        Me.txtKenpoSeiriCode1 = New Framework.UI.JalnorexTextEditor()
        Me.lblColon4 = New Framework.UI.JalnorexLabel()
        Me.lblKenpoSeiriCode = New Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Framework.UI.JalnorexLabel()
        Me.txtKenpoJimushoNumber = New Framework.UI.JalnorexTextEditor()
        Me.lblKenpoJimushoNumber = New Framework.UI.JalnorexLabel()
        Me.cboKenpoKbn = New Framework.UI.JalnorexComboEditor()
        Me.lblColon2 = New Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Framework.UI.JalnorexLabel()
        Me.lblKenpoKbn = New Framework.UI.JalnorexLabel()
        Me.lblKenpoKanyuKbn = New Framework.UI.JalnorexLabel()
        Me.lblKenpoRyoritsu = New Framework.UI.JalnorexLabel()
        Me.txtKaigoRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.txtKenpoRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.cboKenpoHasuShori = New Framework.UI.JalnorexComboEditor()
        Me.lblSen2 = New Framework.UI.JalnorexLabel()
        Me.lblSen1 = New Framework.UI.JalnorexLabel()
        Me.lblColon7 = New Framework.UI.JalnorexLabel()
        Me.lblColon6 = New Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Framework.UI.JalnorexLabel()
        Me.lblKaigoRyoritsu = New Framework.UI.JalnorexLabel()
        Me.lblKenpoHasuShori = New Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox1 = New Framework.UI.JalnorexGroupBox()
        Me.optKenpoKanyuKbn2 = New Framework.UI.JalnorexRadioButton()
        Me.optKenpoKanyuKbn1 = New Framework.UI.JalnorexRadioButton()
        Me.gpbKikin = New Framework.UI.JalnorexGroupBox()
        Me.JalnorexGroupBox3 = New Framework.UI.JalnorexGroupBox()
        Me.optKikinKanyuKbn2 = New Framework.UI.JalnorexRadioButton()
        Me.optKikinKanyuKbn1 = New Framework.UI.JalnorexRadioButton()
        Me.txtKikinShoyoJyogen = New Framework.UI.JalnorexNumericEditor()
        Me.txtKikinRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.cboKikinHasuShori = New Framework.UI.JalnorexComboEditor()
        Me.lblSen5 = New Framework.UI.JalnorexLabel()
        Me.txtKikinSetsuritsuYmd = New Framework.UI.JalnorexDateTimeEditor2()
        Me.txtKikinJimushoNumber = New Framework.UI.JalnorexTextEditor()
        Me.lblColon19 = New Framework.UI.JalnorexLabel()
        Me.lblColon18 = New Framework.UI.JalnorexLabel()
        Me.lblColon17 = New Framework.UI.JalnorexLabel()
        Me.lblColon16 = New Framework.UI.JalnorexLabel()
        Me.lblColon15 = New Framework.UI.JalnorexLabel()
        Me.lblColon14 = New Framework.UI.JalnorexLabel()
        Me.lblKikinHasuShori = New Framework.UI.JalnorexLabel()
        Me.lblKikinRyoritsu = New Framework.UI.JalnorexLabel()
        Me.lblKikinShoyoJyogen3 = New Framework.UI.JalnorexLabel()
        Me.lblKikinSetsuritsuYmd = New Framework.UI.JalnorexLabel()
        Me.lblKikinJimushoNumber = New Framework.UI.JalnorexLabel()
        Me.lblKikinNumber = New Framework.UI.JalnorexLabel()
        Me.lblColon13 = New Framework.UI.JalnorexLabel()
        Me.lblKikinKanyuKbn = New Framework.UI.JalnorexLabel()
        Me.txtKikinNumber = New Framework.UI.JalnorexTextEditor()
        Me.gpbKounen = New Framework.UI.JalnorexGroupBox()
        Me.txtKounenShoyoJyogen = New Framework.UI.JalnorexNumericEditor()
        Me.lblColon24 = New Framework.UI.JalnorexLabel()
        Me.lblKikinShoyoJyogen2 = New Framework.UI.JalnorexLabel()
        Me.txtKounaiSenninRitsu = New Framework.UI.JalnorexNumericEditor()
        Me.txtKounenRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.cboKounenHasuShori = New Framework.UI.JalnorexComboEditor()
        Me.lblSen4 = New Framework.UI.JalnorexLabel()
        Me.lblSen3 = New Framework.UI.JalnorexLabel()
        Me.txtKounenSeiriCode2 = New Framework.UI.JalnorexTextEditor()
        Me.txtKounenSeiriCode1 = New Framework.UI.JalnorexTextEditor()
        Me.lblColon12 = New Framework.UI.JalnorexLabel()
        Me.lblColon11 = New Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Framework.UI.JalnorexLabel()
        Me.lblColon9 = New Framework.UI.JalnorexLabel()
        Me.lblColon8 = New Framework.UI.JalnorexLabel()
        Me.lblKounenHasuShori = New Framework.UI.JalnorexLabel()
        Me.lblKounaiSenninRitsu = New Framework.UI.JalnorexLabel()
        Me.lblKounenRyoritsu = New Framework.UI.JalnorexLabel()
        Me.lblKounenSeiriCode = New Framework.UI.JalnorexLabel()
        Me.lblKounenKanyuKbn = New Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox2 = New Framework.UI.JalnorexGroupBox()
        Me.optKounenKanyuKbn2 = New Framework.UI.JalnorexRadioButton()
        Me.optKounenKanyuKbn1 = New Framework.UI.JalnorexRadioButton()
        Me.gpbRouho = New Framework.UI.JalnorexGroupBox()
        Me.txtSakiKoyoRyoritsu = New Framework.UI.JalnorexNumericEditor()
        Me.lblSakiKoyoRyoritsu1 = New Framework.UI.JalnorexLabel()
        Me.lblKoyoRyoritsuSetsumei = New Framework.UI.JalnorexLabel()
        Me.lblSen6 = New Framework.UI.JalnorexLabel()
        Me.txtKoyoRyoritsu = New Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon29 = New Framework.UI.JalnorexLabel()
        Me.lblKoyoRyoritsu = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel2 = New Framework.UI.JalnorexLabel()
        Me.JalnorexLabel1 = New Framework.UI.JalnorexLabel()
        Me.txtRouhoJimushoCode3 = New Framework.UI.JalnorexTextEditor()
        Me.JalnorexGroupBox4 = New Framework.UI.JalnorexGroupBox()
        Me.optRouhoKanyuKbn2 = New Framework.UI.JalnorexRadioButton()
        Me.optRouhoKanyuKbn1 = New Framework.UI.JalnorexRadioButton()
        Me.txtRouhoJimushoCode2 = New Framework.UI.JalnorexTextEditor()
        Me.cboRouhoJigyoshoKbn = New Framework.UI.JalnorexComboEditor()
        Me.lblColon25 = New Framework.UI.JalnorexLabel()
        Me.lblRouhoJigyoshoKbn = New Framework.UI.JalnorexLabel()
        Me.cboRouhoHasuShori = New Framework.UI.JalnorexComboEditor()
        Me.txtRouhoJimushoCode1 = New Framework.UI.JalnorexTextEditor()
        Me.lblColon22 = New Framework.UI.JalnorexLabel()
        Me.lblColon21 = New Framework.UI.JalnorexLabel()
        Me.lblRouhoHasuShori = New Framework.UI.JalnorexLabel()
        Me.lblRouhoJimushoNumber = New Framework.UI.JalnorexLabel()
        Me.lblColon20 = New Framework.UI.JalnorexLabel()
        Me.lblRouhoKanyuKbn = New Framework.UI.JalnorexLabel()
        Me.SakiKoyoRyoritsu2 = New Framework.UI.JalnorexLabel()
        Me.lblStartYmdLabel = New Framework.UI.JalnorexLabel()
        Me.lblColon26 = New Framework.UI.JalnorexLabel()
        Me.lblStartYmd = New Framework.UI.JalnorexLabel()
        CType(Me.gpbKenpo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKenpo.SuspendLayout()
        CType(Me.txtKosodateRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoSeiriCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoSeiriCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoJimushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKenpoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKaigoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKenpoHasuShori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.gpbKikin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKikin.SuspendLayout()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox3.SuspendLayout()
        CType(Me.txtKikinShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKikinRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKikinHasuShori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKikinJimushoNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKikinNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKounen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKounen.SuspendLayout()
        CType(Me.txtKounenShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounaiSenninRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKounenHasuShori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenSeiriCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenSeiriCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox2.SuspendLayout()
        CType(Me.gpbRouho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRouho.SuspendLayout()
        CType(Me.txtSakiKoyoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRouhoJimushoCode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox4.SuspendLayout()
        CType(Me.txtRouhoJimushoCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRouhoJigyoshoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRouhoHasuShori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRouhoJimushoCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHokenZyouhou
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblHokenZyouhou.Appearance = Appearance1
        Me.lblHokenZyouhou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenZyouhou.Location = New System.Drawing.Point(8, 16)
        Me.lblHokenZyouhou.Name = "lblHokenZyouhou"
        Me.lblHokenZyouhou.Size = New System.Drawing.Size(72, 24)
        Me.lblHokenZyouhou.TabIndex = 600
        Me.lblHokenZyouhou.Text = "保険情報"
        '
        'gpbKenpo
        '
        Me.gpbKenpo.Controls.Add(Me.txtKosodateRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.lblSen7)
        Me.gpbKenpo.Controls.Add(Me.lblColon30)
        Me.gpbKenpo.Controls.Add(Me.lblKosodateRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.btnTokyuHoken)
        Me.gpbKenpo.Controls.Add(Me.btnJimushoHoken)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoShoyoJyogen)
        Me.gpbKenpo.Controls.Add(Me.lblColon23)
        Me.gpbKenpo.Controls.Add(Me.lblKikinShoyoJyogen1)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoSeiriCode2)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoSeiriCode1)
        Me.gpbKenpo.Controls.Add(Me.lblColon4)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoSeiriCode)
        Me.gpbKenpo.Controls.Add(Me.lblColon3)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoJimushoNumber)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoJimushoNumber)
        Me.gpbKenpo.Controls.Add(Me.cboKenpoKbn)
        Me.gpbKenpo.Controls.Add(Me.lblColon2)
        Me.gpbKenpo.Controls.Add(Me.lblColon1)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoKbn)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoKanyuKbn)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.txtKaigoRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.txtKenpoRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.cboKenpoHasuShori)
        Me.gpbKenpo.Controls.Add(Me.lblSen2)
        Me.gpbKenpo.Controls.Add(Me.lblSen1)
        Me.gpbKenpo.Controls.Add(Me.lblColon7)
        Me.gpbKenpo.Controls.Add(Me.lblColon6)
        Me.gpbKenpo.Controls.Add(Me.lblColon5)
        Me.gpbKenpo.Controls.Add(Me.lblKaigoRyoritsu)
        Me.gpbKenpo.Controls.Add(Me.lblKenpoHasuShori)
        Me.gpbKenpo.Controls.Add(Me.JalnorexGroupBox1)
        Me.gpbKenpo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbKenpo.HeaderAppearance = Appearance2
        Me.gpbKenpo.Location = New System.Drawing.Point(16, 40)
        Me.gpbKenpo.Name = "gpbKenpo"
        Me.gpbKenpo.Size = New System.Drawing.Size(400, 264)
        Me.gpbKenpo.TabIndex = 1
        Me.gpbKenpo.Text = "健康保険"
        '
        'txtKosodateRyoritsu
        '
        Me.txtKosodateRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKosodateRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKosodateRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKosodateRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKosodateRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKosodateRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKosodateRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKosodateRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKosodateRyoritsu.Location = New System.Drawing.Point(152, 205)
        Me.txtKosodateRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKosodateRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKosodateRyoritsu.Name = "txtKosodateRyoritsu"
        Me.txtKosodateRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKosodateRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKosodateRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKosodateRyoritsu.TabIndex = 11
        Me.txtKosodateRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKosodateRyoritsu.Value = Nothing
        '
        'lblSen7
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSen7.Appearance = Appearance3
        Me.lblSen7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen7.JustifyFull = True
        Me.lblSen7.Location = New System.Drawing.Point(216, 205)
        Me.lblSen7.Name = "lblSen7"
        Me.lblSen7.Size = New System.Drawing.Size(40, 24)
        Me.lblSen7.TabIndex = 105
        Me.lblSen7.Text = "/1000"
        '
        'lblColon30
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblColon30.Appearance = Appearance4
        Me.lblColon30.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon30.JustifyFull = True
        Me.lblColon30.Location = New System.Drawing.Point(120, 205)
        Me.lblColon30.Name = "lblColon30"
        Me.lblColon30.Size = New System.Drawing.Size(16, 24)
        Me.lblColon30.TabIndex = 106
        Me.lblColon30.Text = "："
        '
        'lblKosodateRyoritsu
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKosodateRyoritsu.Appearance = Appearance5
        Me.lblKosodateRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.lblKosodateRyoritsu.JustifyFull = True
        Me.lblKosodateRyoritsu.Location = New System.Drawing.Point(24, 205)
        Me.lblKosodateRyoritsu.Name = "lblKosodateRyoritsu"
        Me.lblKosodateRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKosodateRyoritsu.TabIndex = 107
        Me.lblKosodateRyoritsu.Text = "子育て支援金率"
        '
        'btnTokyuHoken
        '
        Me.btnTokyuHoken.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnTokyuHoken.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTokyuHoken.Location = New System.Drawing.Point(272, 178)
        Me.btnTokyuHoken.Name = "btnTokyuHoken"
        Me.btnTokyuHoken.Size = New System.Drawing.Size(96, 24)
        Me.btnTokyuHoken.TabIndex = 10
        Me.btnTokyuHoken.Text = "等級毎の設定"
        Me.btnTokyuHoken.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnJimushoHoken
        '
        Me.btnJimushoHoken.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnJimushoHoken.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnJimushoHoken.Location = New System.Drawing.Point(272, 151)
        Me.btnJimushoHoken.Name = "btnJimushoHoken"
        Me.btnJimushoHoken.Size = New System.Drawing.Size(96, 24)
        Me.btnJimushoHoken.TabIndex = 8
        Me.btnJimushoHoken.Text = "事業所毎の設定"
        Me.btnJimushoHoken.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtKenpoShoyoJyogen
        '
        Me.txtKenpoShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKenpoShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKenpoShoyoJyogen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenpoShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKenpoShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKenpoShoyoJyogen.Location = New System.Drawing.Point(152, 124)
        Me.txtKenpoShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.Name = "txtKenpoShoyoJyogen"
        Me.txtKenpoShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoShoyoJyogen.Size = New System.Drawing.Size(88, 24)
        Me.txtKenpoShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoShoyoJyogen.TabIndex = 6
        Me.txtKenpoShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKenpoShoyoJyogen.Value = Nothing
        '
        'lblColon23
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblColon23.Appearance = Appearance6
        Me.lblColon23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon23.JustifyFull = True
        Me.lblColon23.Location = New System.Drawing.Point(120, 124)
        Me.lblColon23.Name = "lblColon23"
        Me.lblColon23.Size = New System.Drawing.Size(16, 24)
        Me.lblColon23.TabIndex = 103
        Me.lblColon23.Text = "："
        '
        'lblKikinShoyoJyogen1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKikinShoyoJyogen1.Appearance = Appearance7
        Me.lblKikinShoyoJyogen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinShoyoJyogen1.JustifyFull = True
        Me.lblKikinShoyoJyogen1.Location = New System.Drawing.Point(24, 124)
        Me.lblKikinShoyoJyogen1.Name = "lblKikinShoyoJyogen1"
        Me.lblKikinShoyoJyogen1.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinShoyoJyogen1.TabIndex = 102
        Me.lblKikinShoyoJyogen1.Text = "標準賞与上限"
        '
        'txtKenpoSeiriCode2
        '
        Me.txtKenpoSeiriCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKenpoSeiriCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoSeiriCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenpoSeiriCode2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenpoSeiriCode2.Location = New System.Drawing.Point(248, 97)
        Me.txtKenpoSeiriCode2.MaxLength = 8
        Me.txtKenpoSeiriCode2.Name = "txtKenpoSeiriCode2"
        Me.txtKenpoSeiriCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoSeiriCode2.Size = New System.Drawing.Size(72, 24)
        Me.txtKenpoSeiriCode2.TabIndex = 5
        Me.txtKenpoSeiriCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKenpoSeiriCode1
        '
        Me.txtKenpoSeiriCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKenpoSeiriCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoSeiriCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKenpoSeiriCode1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKenpoSeiriCode1.Location = New System.Drawing.Point(152, 97)
        Me.txtKenpoSeiriCode1.MaxLength = 8
        Me.txtKenpoSeiriCode1.Name = "txtKenpoSeiriCode1"
        Me.txtKenpoSeiriCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoSeiriCode1.Size = New System.Drawing.Size(88, 24)
        Me.txtKenpoSeiriCode1.TabIndex = 4
        Me.txtKenpoSeiriCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon4
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance8
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(120, 97)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 100
        Me.lblColon4.Text = "："
        '
        'lblKenpoSeiriCode
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKenpoSeiriCode.Appearance = Appearance9
        Me.lblKenpoSeiriCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoSeiriCode.JustifyFull = True
        Me.lblKenpoSeiriCode.Location = New System.Drawing.Point(24, 97)
        Me.lblKenpoSeiriCode.Name = "lblKenpoSeiriCode"
        Me.lblKenpoSeiriCode.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoSeiriCode.TabIndex = 100
        Me.lblKenpoSeiriCode.Text = "整理記号"
        '
        'lblColon3
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance10
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(120, 70)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 100
        Me.lblColon3.Text = "："
        '
        'txtKenpoJimushoNumber
        '
        Me.txtKenpoJimushoNumber.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKenpoJimushoNumber.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKenpoJimushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoJimushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoJimushoNumber.Format = "Aa9"
        Me.txtKenpoJimushoNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKenpoJimushoNumber.Location = New System.Drawing.Point(152, 70)
        Me.txtKenpoJimushoNumber.MaxLength = 5
        Me.txtKenpoJimushoNumber.Name = "txtKenpoJimushoNumber"
        Me.txtKenpoJimushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoJimushoNumber.Size = New System.Drawing.Size(168, 24)
        Me.txtKenpoJimushoNumber.TabIndex = 3
        Me.txtKenpoJimushoNumber.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKenpoJimushoNumber
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKenpoJimushoNumber.Appearance = Appearance11
        Me.lblKenpoJimushoNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoJimushoNumber.JustifyFull = True
        Me.lblKenpoJimushoNumber.Location = New System.Drawing.Point(24, 70)
        Me.lblKenpoJimushoNumber.Name = "lblKenpoJimushoNumber"
        Me.lblKenpoJimushoNumber.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoJimushoNumber.TabIndex = 100
        Me.lblKenpoJimushoNumber.Text = "事業所番号"
        '
        'cboKenpoKbn
        '
        Me.cboKenpoKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboKenpoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKenpoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKenpoKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKenpoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "協会けんぽ", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "組合管掌", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKenpoKbn.Location = New System.Drawing.Point(152, 43)
        Me.cboKenpoKbn.Name = "cboKenpoKbn"
        Me.cboKenpoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKenpoKbn.Size = New System.Drawing.Size(136, 24)
        Me.cboKenpoKbn.TabIndex = 2
        Me.cboKenpoKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKenpoKbn.Value = ""
        '
        'lblColon2
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance12
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(120, 43)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 100
        Me.lblColon2.Text = "："
        '
        'lblColon1
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance13
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(120, 16)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 100
        Me.lblColon1.Text = "："
        '
        'lblKenpoKbn
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblKenpoKbn.Appearance = Appearance14
        Me.lblKenpoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoKbn.JustifyFull = True
        Me.lblKenpoKbn.Location = New System.Drawing.Point(24, 43)
        Me.lblKenpoKbn.Name = "lblKenpoKbn"
        Me.lblKenpoKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoKbn.TabIndex = 100
        Me.lblKenpoKbn.Text = "健康保険種類"
        '
        'lblKenpoKanyuKbn
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKenpoKanyuKbn.Appearance = Appearance15
        Me.lblKenpoKanyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoKanyuKbn.JustifyFull = True
        Me.lblKenpoKanyuKbn.Location = New System.Drawing.Point(24, 16)
        Me.lblKenpoKanyuKbn.Name = "lblKenpoKanyuKbn"
        Me.lblKenpoKanyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoKanyuKbn.TabIndex = 100
        Me.lblKenpoKanyuKbn.Text = "健康保険加入"
        '
        'lblKenpoRyoritsu
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKenpoRyoritsu.Appearance = Appearance16
        Me.lblKenpoRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoRyoritsu.JustifyFull = True
        Me.lblKenpoRyoritsu.Location = New System.Drawing.Point(24, 151)
        Me.lblKenpoRyoritsu.Name = "lblKenpoRyoritsu"
        Me.lblKenpoRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoRyoritsu.TabIndex = 100
        Me.lblKenpoRyoritsu.Text = "健康保険料率"
        '
        'txtKaigoRyoritsu
        '
        Me.txtKaigoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKaigoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKaigoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKaigoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKaigoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKaigoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKaigoRyoritsu.Location = New System.Drawing.Point(152, 178)
        Me.txtKaigoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKaigoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoRyoritsu.Name = "txtKaigoRyoritsu"
        Me.txtKaigoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKaigoRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKaigoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoRyoritsu.TabIndex = 9
        Me.txtKaigoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKaigoRyoritsu.Value = Nothing
        '
        'txtKenpoRyoritsu
        '
        Me.txtKenpoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKenpoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKenpoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenpoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenpoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenpoRyoritsu.Location = New System.Drawing.Point(152, 151)
        Me.txtKenpoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKenpoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoRyoritsu.Name = "txtKenpoRyoritsu"
        Me.txtKenpoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKenpoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoRyoritsu.TabIndex = 7
        Me.txtKenpoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKenpoRyoritsu.Value = Nothing
        '
        'cboKenpoHasuShori
        '
        Me.cboKenpoHasuShori.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboKenpoHasuShori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKenpoHasuShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKenpoHasuShori.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKenpoHasuShori.Location = New System.Drawing.Point(152, 232)
        Me.cboKenpoHasuShori.Name = "cboKenpoHasuShori"
        Me.cboKenpoHasuShori.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKenpoHasuShori.Size = New System.Drawing.Size(136, 24)
        Me.cboKenpoHasuShori.TabIndex = 12
        Me.cboKenpoHasuShori.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKenpoHasuShori.Value = ""
        '
        'lblSen2
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblSen2.Appearance = Appearance17
        Me.lblSen2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen2.JustifyFull = True
        Me.lblSen2.Location = New System.Drawing.Point(216, 178)
        Me.lblSen2.Name = "lblSen2"
        Me.lblSen2.Size = New System.Drawing.Size(40, 24)
        Me.lblSen2.TabIndex = 100
        Me.lblSen2.Text = "/1000"
        '
        'lblSen1
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblSen1.Appearance = Appearance18
        Me.lblSen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen1.JustifyFull = True
        Me.lblSen1.Location = New System.Drawing.Point(216, 151)
        Me.lblSen1.Name = "lblSen1"
        Me.lblSen1.Size = New System.Drawing.Size(40, 24)
        Me.lblSen1.TabIndex = 100
        Me.lblSen1.Text = "/1000"
        '
        'lblColon7
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance19
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(120, 232)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 100
        Me.lblColon7.Text = "："
        '
        'lblColon6
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance20
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(120, 178)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 100
        Me.lblColon6.Text = "："
        '
        'lblColon5
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance21
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(120, 151)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 100
        Me.lblColon5.Text = "："
        '
        'lblKaigoRyoritsu
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKaigoRyoritsu.Appearance = Appearance22
        Me.lblKaigoRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaigoRyoritsu.JustifyFull = True
        Me.lblKaigoRyoritsu.Location = New System.Drawing.Point(24, 178)
        Me.lblKaigoRyoritsu.Name = "lblKaigoRyoritsu"
        Me.lblKaigoRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKaigoRyoritsu.TabIndex = 100
        Me.lblKaigoRyoritsu.Text = "介護保険料率"
        '
        'lblKenpoHasuShori
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblKenpoHasuShori.Appearance = Appearance23
        Me.lblKenpoHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKenpoHasuShori.JustifyFull = True
        Me.lblKenpoHasuShori.Location = New System.Drawing.Point(24, 232)
        Me.lblKenpoHasuShori.Name = "lblKenpoHasuShori"
        Me.lblKenpoHasuShori.Size = New System.Drawing.Size(88, 24)
        Me.lblKenpoHasuShori.TabIndex = 100
        Me.lblKenpoHasuShori.Text = "端数処理"
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox1.Controls.Add(Me.optKenpoKanyuKbn2)
        Me.JalnorexGroupBox1.Controls.Add(Me.optKenpoKanyuKbn1)
        Appearance24.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance24
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(152, 16)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(144, 24)
        Me.JalnorexGroupBox1.TabIndex = 1
        '
        'optKenpoKanyuKbn2
        '
        Me.optKenpoKanyuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKenpoKanyuKbn2.Location = New System.Drawing.Point(64, 0)
        Me.optKenpoKanyuKbn2.Name = "optKenpoKanyuKbn2"
        Me.optKenpoKanyuKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optKenpoKanyuKbn2.TabIndex = 3
        Me.optKenpoKanyuKbn2.Text = "未加入"
        '
        'optKenpoKanyuKbn1
        '
        Me.optKenpoKanyuKbn1.Checked = True
        Me.optKenpoKanyuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKenpoKanyuKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optKenpoKanyuKbn1.Name = "optKenpoKanyuKbn1"
        Me.optKenpoKanyuKbn1.Size = New System.Drawing.Size(56, 24)
        Me.optKenpoKanyuKbn1.TabIndex = 2
        Me.optKenpoKanyuKbn1.TabStop = True
        Me.optKenpoKanyuKbn1.Text = "加入"
        '
        'gpbKikin
        '
        Me.gpbKikin.Controls.Add(Me.JalnorexGroupBox3)
        Me.gpbKikin.Controls.Add(Me.txtKikinShoyoJyogen)
        Me.gpbKikin.Controls.Add(Me.txtKikinRyoritsu)
        Me.gpbKikin.Controls.Add(Me.cboKikinHasuShori)
        Me.gpbKikin.Controls.Add(Me.lblSen5)
        Me.gpbKikin.Controls.Add(Me.txtKikinSetsuritsuYmd)
        Me.gpbKikin.Controls.Add(Me.txtKikinJimushoNumber)
        Me.gpbKikin.Controls.Add(Me.lblColon19)
        Me.gpbKikin.Controls.Add(Me.lblColon18)
        Me.gpbKikin.Controls.Add(Me.lblColon17)
        Me.gpbKikin.Controls.Add(Me.lblColon16)
        Me.gpbKikin.Controls.Add(Me.lblColon15)
        Me.gpbKikin.Controls.Add(Me.lblColon14)
        Me.gpbKikin.Controls.Add(Me.lblKikinHasuShori)
        Me.gpbKikin.Controls.Add(Me.lblKikinRyoritsu)
        Me.gpbKikin.Controls.Add(Me.lblKikinShoyoJyogen3)
        Me.gpbKikin.Controls.Add(Me.lblKikinSetsuritsuYmd)
        Me.gpbKikin.Controls.Add(Me.lblKikinJimushoNumber)
        Me.gpbKikin.Controls.Add(Me.lblKikinNumber)
        Me.gpbKikin.Controls.Add(Me.lblColon13)
        Me.gpbKikin.Controls.Add(Me.lblKikinKanyuKbn)
        Me.gpbKikin.Controls.Add(Me.txtKikinNumber)
        Me.gpbKikin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.gpbKikin.HeaderAppearance = Appearance25
        Me.gpbKikin.Location = New System.Drawing.Point(440, 40)
        Me.gpbKikin.Name = "gpbKikin"
        Me.gpbKikin.Size = New System.Drawing.Size(386, 264)
        Me.gpbKikin.TabIndex = 3
        Me.gpbKikin.Text = "厚生年金基金"
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox3.Controls.Add(Me.optKikinKanyuKbn2)
        Me.JalnorexGroupBox3.Controls.Add(Me.optKikinKanyuKbn1)
        Appearance26.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = Appearance26
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(136, 16)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(160, 24)
        Me.JalnorexGroupBox3.TabIndex = 1
        '
        'optKikinKanyuKbn2
        '
        Me.optKikinKanyuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKikinKanyuKbn2.Location = New System.Drawing.Point(80, 0)
        Me.optKikinKanyuKbn2.Name = "optKikinKanyuKbn2"
        Me.optKikinKanyuKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optKikinKanyuKbn2.TabIndex = 3
        Me.optKikinKanyuKbn2.Text = "未加入"
        '
        'optKikinKanyuKbn1
        '
        Me.optKikinKanyuKbn1.Checked = True
        Me.optKikinKanyuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKikinKanyuKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optKikinKanyuKbn1.Name = "optKikinKanyuKbn1"
        Me.optKikinKanyuKbn1.Size = New System.Drawing.Size(56, 24)
        Me.optKikinKanyuKbn1.TabIndex = 2
        Me.optKikinKanyuKbn1.TabStop = True
        Me.optKikinKanyuKbn1.Text = "加入"
        '
        'txtKikinShoyoJyogen
        '
        Me.txtKikinShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKikinShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKikinShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKikinShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKikinShoyoJyogen.Location = New System.Drawing.Point(144, 136)
        Me.txtKikinShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKikinShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinShoyoJyogen.Name = "txtKikinShoyoJyogen"
        Me.txtKikinShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinShoyoJyogen.Size = New System.Drawing.Size(88, 24)
        Me.txtKikinShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinShoyoJyogen.TabIndex = 5
        Me.txtKikinShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKikinShoyoJyogen.Value = Nothing
        '
        'txtKikinRyoritsu
        '
        Me.txtKikinRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKikinRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKikinRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKikinRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKikinRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKikinRyoritsu.Location = New System.Drawing.Point(144, 166)
        Me.txtKikinRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKikinRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinRyoritsu.Name = "txtKikinRyoritsu"
        Me.txtKikinRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKikinRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinRyoritsu.TabIndex = 6
        Me.txtKikinRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKikinRyoritsu.Value = Nothing
        '
        'cboKikinHasuShori
        '
        Me.cboKikinHasuShori.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboKikinHasuShori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKikinHasuShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKikinHasuShori.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKikinHasuShori.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "基金管掌", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り捨て", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り上げ", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "四捨五入", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKikinHasuShori.Location = New System.Drawing.Point(144, 196)
        Me.cboKikinHasuShori.Name = "cboKikinHasuShori"
        Me.cboKikinHasuShori.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKikinHasuShori.Size = New System.Drawing.Size(136, 24)
        Me.cboKikinHasuShori.TabIndex = 7
        Me.cboKikinHasuShori.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKikinHasuShori.Value = ""
        '
        'lblSen5
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblSen5.Appearance = Appearance27
        Me.lblSen5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen5.JustifyFull = True
        Me.lblSen5.Location = New System.Drawing.Point(208, 168)
        Me.lblSen5.Name = "lblSen5"
        Me.lblSen5.Size = New System.Drawing.Size(40, 24)
        Me.lblSen5.TabIndex = 25
        Me.lblSen5.Text = "/1000"
        '
        'txtKikinSetsuritsuYmd
        '
        Me.txtKikinSetsuritsuYmd.Day = 0
        Me.txtKikinSetsuritsuYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtKikinSetsuritsuYmd.Era = ""
        Me.txtKikinSetsuritsuYmd.EraNumber = 0
        Me.txtKikinSetsuritsuYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtKikinSetsuritsuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinSetsuritsuYmd.Location = New System.Drawing.Point(144, 106)
        Me.txtKikinSetsuritsuYmd.Month = 0
        Me.txtKikinSetsuritsuYmd.Name = "txtKikinSetsuritsuYmd"
        Me.txtKikinSetsuritsuYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtKikinSetsuritsuYmd.TabIndex = 4
        Me.txtKikinSetsuritsuYmd.Value = New Date(CType(0, Long))
        Me.txtKikinSetsuritsuYmd.Year = 0
        '
        'txtKikinJimushoNumber
        '
        Me.txtKikinJimushoNumber.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKikinJimushoNumber.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKikinJimushoNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinJimushoNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinJimushoNumber.Format = "Aa9"
        Me.txtKikinJimushoNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKikinJimushoNumber.Location = New System.Drawing.Point(144, 76)
        Me.txtKikinJimushoNumber.MaxLength = 8
        Me.txtKikinJimushoNumber.Name = "txtKikinJimushoNumber"
        Me.txtKikinJimushoNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinJimushoNumber.Size = New System.Drawing.Size(192, 24)
        Me.txtKikinJimushoNumber.TabIndex = 3
        Me.txtKikinJimushoNumber.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon19
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblColon19.Appearance = Appearance28
        Me.lblColon19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon19.JustifyFull = True
        Me.lblColon19.Location = New System.Drawing.Point(112, 196)
        Me.lblColon19.Name = "lblColon19"
        Me.lblColon19.Size = New System.Drawing.Size(16, 24)
        Me.lblColon19.TabIndex = 100
        Me.lblColon19.Text = "："
        '
        'lblColon18
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblColon18.Appearance = Appearance29
        Me.lblColon18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon18.JustifyFull = True
        Me.lblColon18.Location = New System.Drawing.Point(112, 166)
        Me.lblColon18.Name = "lblColon18"
        Me.lblColon18.Size = New System.Drawing.Size(16, 24)
        Me.lblColon18.TabIndex = 100
        Me.lblColon18.Text = "："
        '
        'lblColon17
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblColon17.Appearance = Appearance30
        Me.lblColon17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon17.JustifyFull = True
        Me.lblColon17.Location = New System.Drawing.Point(112, 136)
        Me.lblColon17.Name = "lblColon17"
        Me.lblColon17.Size = New System.Drawing.Size(16, 24)
        Me.lblColon17.TabIndex = 100
        Me.lblColon17.Text = "："
        '
        'lblColon16
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblColon16.Appearance = Appearance31
        Me.lblColon16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon16.JustifyFull = True
        Me.lblColon16.Location = New System.Drawing.Point(112, 106)
        Me.lblColon16.Name = "lblColon16"
        Me.lblColon16.Size = New System.Drawing.Size(16, 24)
        Me.lblColon16.TabIndex = 100
        Me.lblColon16.Text = "："
        '
        'lblColon15
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = Appearance32
        Me.lblColon15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon15.JustifyFull = True
        Me.lblColon15.Location = New System.Drawing.Point(112, 76)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(16, 24)
        Me.lblColon15.TabIndex = 100
        Me.lblColon15.Text = "："
        '
        'lblColon14
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = Appearance33
        Me.lblColon14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon14.JustifyFull = True
        Me.lblColon14.Location = New System.Drawing.Point(112, 46)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(16, 24)
        Me.lblColon14.TabIndex = 100
        Me.lblColon14.Text = "："
        '
        'lblKikinHasuShori
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblKikinHasuShori.Appearance = Appearance34
        Me.lblKikinHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinHasuShori.JustifyFull = True
        Me.lblKikinHasuShori.Location = New System.Drawing.Point(16, 196)
        Me.lblKikinHasuShori.Name = "lblKikinHasuShori"
        Me.lblKikinHasuShori.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinHasuShori.TabIndex = 100
        Me.lblKikinHasuShori.Text = "端数処理"
        '
        'lblKikinRyoritsu
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblKikinRyoritsu.Appearance = Appearance35
        Me.lblKikinRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinRyoritsu.JustifyFull = True
        Me.lblKikinRyoritsu.Location = New System.Drawing.Point(16, 166)
        Me.lblKikinRyoritsu.Name = "lblKikinRyoritsu"
        Me.lblKikinRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinRyoritsu.TabIndex = 100
        Me.lblKikinRyoritsu.Text = "年金基金料率"
        '
        'lblKikinShoyoJyogen3
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblKikinShoyoJyogen3.Appearance = Appearance36
        Me.lblKikinShoyoJyogen3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinShoyoJyogen3.JustifyFull = True
        Me.lblKikinShoyoJyogen3.Location = New System.Drawing.Point(16, 136)
        Me.lblKikinShoyoJyogen3.Name = "lblKikinShoyoJyogen3"
        Me.lblKikinShoyoJyogen3.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinShoyoJyogen3.TabIndex = 100
        Me.lblKikinShoyoJyogen3.Text = "標準賞与上限"
        '
        'lblKikinSetsuritsuYmd
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblKikinSetsuritsuYmd.Appearance = Appearance37
        Me.lblKikinSetsuritsuYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinSetsuritsuYmd.JustifyFull = True
        Me.lblKikinSetsuritsuYmd.Location = New System.Drawing.Point(16, 106)
        Me.lblKikinSetsuritsuYmd.Name = "lblKikinSetsuritsuYmd"
        Me.lblKikinSetsuritsuYmd.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinSetsuritsuYmd.TabIndex = 100
        Me.lblKikinSetsuritsuYmd.Text = "設立日"
        '
        'lblKikinJimushoNumber
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblKikinJimushoNumber.Appearance = Appearance38
        Me.lblKikinJimushoNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinJimushoNumber.JustifyFull = True
        Me.lblKikinJimushoNumber.Location = New System.Drawing.Point(16, 76)
        Me.lblKikinJimushoNumber.Name = "lblKikinJimushoNumber"
        Me.lblKikinJimushoNumber.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinJimushoNumber.TabIndex = 100
        Me.lblKikinJimushoNumber.Text = "事業所番号"
        '
        'lblKikinNumber
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblKikinNumber.Appearance = Appearance39
        Me.lblKikinNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinNumber.JustifyFull = True
        Me.lblKikinNumber.Location = New System.Drawing.Point(16, 46)
        Me.lblKikinNumber.Name = "lblKikinNumber"
        Me.lblKikinNumber.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinNumber.TabIndex = 100
        Me.lblKikinNumber.Text = "基金番号"
        '
        'lblColon13
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance40
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(112, 16)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 100
        Me.lblColon13.Text = "："
        '
        'lblKikinKanyuKbn
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblKikinKanyuKbn.Appearance = Appearance41
        Me.lblKikinKanyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinKanyuKbn.JustifyFull = True
        Me.lblKikinKanyuKbn.Location = New System.Drawing.Point(16, 16)
        Me.lblKikinKanyuKbn.Name = "lblKikinKanyuKbn"
        Me.lblKikinKanyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinKanyuKbn.TabIndex = 100
        Me.lblKikinKanyuKbn.Text = "年金基金加入"
        '
        'txtKikinNumber
        '
        Me.txtKikinNumber.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKikinNumber.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKikinNumber.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinNumber.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKikinNumber.Location = New System.Drawing.Point(144, 46)
        Me.txtKikinNumber.MaxLength = 12
        Me.txtKikinNumber.Name = "txtKikinNumber"
        Me.txtKikinNumber.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinNumber.Size = New System.Drawing.Size(192, 24)
        Me.txtKikinNumber.TabIndex = 2
        Me.txtKikinNumber.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbKounen
        '
        Me.gpbKounen.Controls.Add(Me.txtKounenShoyoJyogen)
        Me.gpbKounen.Controls.Add(Me.lblColon24)
        Me.gpbKounen.Controls.Add(Me.lblKikinShoyoJyogen2)
        Me.gpbKounen.Controls.Add(Me.txtKounaiSenninRitsu)
        Me.gpbKounen.Controls.Add(Me.txtKounenRyoritsu)
        Me.gpbKounen.Controls.Add(Me.cboKounenHasuShori)
        Me.gpbKounen.Controls.Add(Me.lblSen4)
        Me.gpbKounen.Controls.Add(Me.lblSen3)
        Me.gpbKounen.Controls.Add(Me.txtKounenSeiriCode2)
        Me.gpbKounen.Controls.Add(Me.txtKounenSeiriCode1)
        Me.gpbKounen.Controls.Add(Me.lblColon12)
        Me.gpbKounen.Controls.Add(Me.lblColon11)
        Me.gpbKounen.Controls.Add(Me.lblColon10)
        Me.gpbKounen.Controls.Add(Me.lblColon9)
        Me.gpbKounen.Controls.Add(Me.lblColon8)
        Me.gpbKounen.Controls.Add(Me.lblKounenHasuShori)
        Me.gpbKounen.Controls.Add(Me.lblKounaiSenninRitsu)
        Me.gpbKounen.Controls.Add(Me.lblKounenRyoritsu)
        Me.gpbKounen.Controls.Add(Me.lblKounenSeiriCode)
        Me.gpbKounen.Controls.Add(Me.lblKounenKanyuKbn)
        Me.gpbKounen.Controls.Add(Me.JalnorexGroupBox2)
        Me.gpbKounen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Me.gpbKounen.HeaderAppearance = Appearance42
        Me.gpbKounen.Location = New System.Drawing.Point(16, 312)
        Me.gpbKounen.Name = "gpbKounen"
        Me.gpbKounen.Size = New System.Drawing.Size(400, 200)
        Me.gpbKounen.TabIndex = 2
        Me.gpbKounen.Text = "厚生年金保険"
        '
        'txtKounenShoyoJyogen
        '
        Me.txtKounenShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKounenShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKounenShoyoJyogen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKounenShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKounenShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKounenShoyoJyogen.Location = New System.Drawing.Point(152, 76)
        Me.txtKounenShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKounenShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenShoyoJyogen.Name = "txtKounenShoyoJyogen"
        Me.txtKounenShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenShoyoJyogen.Size = New System.Drawing.Size(88, 24)
        Me.txtKounenShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenShoyoJyogen.TabIndex = 4
        Me.txtKounenShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKounenShoyoJyogen.Value = Nothing
        '
        'lblColon24
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblColon24.Appearance = Appearance43
        Me.lblColon24.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon24.JustifyFull = True
        Me.lblColon24.Location = New System.Drawing.Point(120, 106)
        Me.lblColon24.Name = "lblColon24"
        Me.lblColon24.Size = New System.Drawing.Size(16, 24)
        Me.lblColon24.TabIndex = 106
        Me.lblColon24.Text = "："
        '
        'lblKikinShoyoJyogen2
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblKikinShoyoJyogen2.Appearance = Appearance44
        Me.lblKikinShoyoJyogen2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikinShoyoJyogen2.JustifyFull = True
        Me.lblKikinShoyoJyogen2.Location = New System.Drawing.Point(24, 76)
        Me.lblKikinShoyoJyogen2.Name = "lblKikinShoyoJyogen2"
        Me.lblKikinShoyoJyogen2.Size = New System.Drawing.Size(88, 24)
        Me.lblKikinShoyoJyogen2.TabIndex = 105
        Me.lblKikinShoyoJyogen2.Text = "標準賞与上限"
        '
        'txtKounaiSenninRitsu
        '
        Me.txtKounaiSenninRitsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounaiSenninRitsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKounaiSenninRitsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKounaiSenninRitsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounaiSenninRitsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounaiSenninRitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounaiSenninRitsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounaiSenninRitsu.Location = New System.Drawing.Point(152, 136)
        Me.txtKounaiSenninRitsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKounaiSenninRitsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounaiSenninRitsu.Name = "txtKounaiSenninRitsu"
        Me.txtKounaiSenninRitsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounaiSenninRitsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKounaiSenninRitsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounaiSenninRitsu.TabIndex = 6
        Me.txtKounaiSenninRitsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKounaiSenninRitsu.Value = Nothing
        '
        'txtKounenRyoritsu
        '
        Me.txtKounenRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKounenRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKounenRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounenRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounenRyoritsu.Location = New System.Drawing.Point(152, 106)
        Me.txtKounenRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKounenRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenRyoritsu.Name = "txtKounenRyoritsu"
        Me.txtKounenRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKounenRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenRyoritsu.TabIndex = 5
        Me.txtKounenRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKounenRyoritsu.Value = Nothing
        '
        'cboKounenHasuShori
        '
        Me.cboKounenHasuShori.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboKounenHasuShori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKounenHasuShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKounenHasuShori.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKounenHasuShori.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "政府管掌", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り捨て", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り上げ", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "四捨五入", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKounenHasuShori.Location = New System.Drawing.Point(152, 166)
        Me.cboKounenHasuShori.Name = "cboKounenHasuShori"
        Me.cboKounenHasuShori.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKounenHasuShori.Size = New System.Drawing.Size(136, 24)
        Me.cboKounenHasuShori.TabIndex = 7
        Me.cboKounenHasuShori.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKounenHasuShori.Value = ""
        '
        'lblSen4
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblSen4.Appearance = Appearance45
        Me.lblSen4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen4.JustifyFull = True
        Me.lblSen4.Location = New System.Drawing.Point(216, 136)
        Me.lblSen4.Name = "lblSen4"
        Me.lblSen4.Size = New System.Drawing.Size(40, 24)
        Me.lblSen4.TabIndex = 100
        Me.lblSen4.Text = "/1000"
        '
        'lblSen3
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblSen3.Appearance = Appearance46
        Me.lblSen3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen3.JustifyFull = True
        Me.lblSen3.Location = New System.Drawing.Point(216, 106)
        Me.lblSen3.Name = "lblSen3"
        Me.lblSen3.Size = New System.Drawing.Size(40, 24)
        Me.lblSen3.TabIndex = 100
        Me.lblSen3.Text = "/1000"
        '
        'txtKounenSeiriCode2
        '
        Me.txtKounenSeiriCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKounenSeiriCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenSeiriCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKounenSeiriCode2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKounenSeiriCode2.Location = New System.Drawing.Point(248, 46)
        Me.txtKounenSeiriCode2.MaxLength = 8
        Me.txtKounenSeiriCode2.Name = "txtKounenSeiriCode2"
        Me.txtKounenSeiriCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenSeiriCode2.Size = New System.Drawing.Size(72, 24)
        Me.txtKounenSeiriCode2.TabIndex = 3
        Me.txtKounenSeiriCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKounenSeiriCode1
        '
        Me.txtKounenSeiriCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKounenSeiriCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenSeiriCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKounenSeiriCode1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKounenSeiriCode1.Location = New System.Drawing.Point(152, 46)
        Me.txtKounenSeiriCode1.MaxLength = 8
        Me.txtKounenSeiriCode1.Name = "txtKounenSeiriCode1"
        Me.txtKounenSeiriCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenSeiriCode1.Size = New System.Drawing.Size(88, 24)
        Me.txtKounenSeiriCode1.TabIndex = 2
        Me.txtKounenSeiriCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon12
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance47
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(120, 166)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 100
        Me.lblColon12.Text = "："
        '
        'lblColon11
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance48
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(120, 136)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 100
        Me.lblColon11.Text = "："
        '
        'lblColon10
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance49
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(120, 76)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 100
        Me.lblColon10.Text = "："
        '
        'lblColon9
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance50
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(120, 46)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 100
        Me.lblColon9.Text = "："
        '
        'lblColon8
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance51
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(120, 16)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 100
        Me.lblColon8.Text = "："
        '
        'lblKounenHasuShori
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblKounenHasuShori.Appearance = Appearance52
        Me.lblKounenHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKounenHasuShori.JustifyFull = True
        Me.lblKounenHasuShori.Location = New System.Drawing.Point(24, 166)
        Me.lblKounenHasuShori.Name = "lblKounenHasuShori"
        Me.lblKounenHasuShori.Size = New System.Drawing.Size(88, 24)
        Me.lblKounenHasuShori.TabIndex = 100
        Me.lblKounenHasuShori.Text = "端数処理"
        '
        'lblKounaiSenninRitsu
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblKounaiSenninRitsu.Appearance = Appearance53
        Me.lblKounaiSenninRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKounaiSenninRitsu.JustifyFull = True
        Me.lblKounaiSenninRitsu.Location = New System.Drawing.Point(24, 136)
        Me.lblKounaiSenninRitsu.Name = "lblKounaiSenninRitsu"
        Me.lblKounaiSenninRitsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKounaiSenninRitsu.TabIndex = 100
        Me.lblKounaiSenninRitsu.Text = "坑内・船員率"
        '
        'lblKounenRyoritsu
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblKounenRyoritsu.Appearance = Appearance54
        Me.lblKounenRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKounenRyoritsu.JustifyFull = True
        Me.lblKounenRyoritsu.Location = New System.Drawing.Point(24, 106)
        Me.lblKounenRyoritsu.Name = "lblKounenRyoritsu"
        Me.lblKounenRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKounenRyoritsu.TabIndex = 100
        Me.lblKounenRyoritsu.Text = "厚生年金料率"
        '
        'lblKounenSeiriCode
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblKounenSeiriCode.Appearance = Appearance55
        Me.lblKounenSeiriCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKounenSeiriCode.JustifyFull = True
        Me.lblKounenSeiriCode.Location = New System.Drawing.Point(24, 46)
        Me.lblKounenSeiriCode.Name = "lblKounenSeiriCode"
        Me.lblKounenSeiriCode.Size = New System.Drawing.Size(88, 24)
        Me.lblKounenSeiriCode.TabIndex = 100
        Me.lblKounenSeiriCode.Text = "整理記号"
        '
        'lblKounenKanyuKbn
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblKounenKanyuKbn.Appearance = Appearance56
        Me.lblKounenKanyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKounenKanyuKbn.JustifyFull = True
        Me.lblKounenKanyuKbn.Location = New System.Drawing.Point(24, 16)
        Me.lblKounenKanyuKbn.Name = "lblKounenKanyuKbn"
        Me.lblKounenKanyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblKounenKanyuKbn.TabIndex = 100
        Me.lblKounenKanyuKbn.Text = "厚生年金加入"
        '
        'JalnorexGroupBox2
        '
        Me.JalnorexGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox2.Controls.Add(Me.optKounenKanyuKbn2)
        Me.JalnorexGroupBox2.Controls.Add(Me.optKounenKanyuKbn1)
        Appearance57.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox2.HeaderAppearance = Appearance57
        Me.JalnorexGroupBox2.Location = New System.Drawing.Point(152, 16)
        Me.JalnorexGroupBox2.Name = "JalnorexGroupBox2"
        Me.JalnorexGroupBox2.Size = New System.Drawing.Size(144, 24)
        Me.JalnorexGroupBox2.TabIndex = 1
        '
        'optKounenKanyuKbn2
        '
        Me.optKounenKanyuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounenKanyuKbn2.Location = New System.Drawing.Point(64, 0)
        Me.optKounenKanyuKbn2.Name = "optKounenKanyuKbn2"
        Me.optKounenKanyuKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optKounenKanyuKbn2.TabIndex = 3
        Me.optKounenKanyuKbn2.Text = "未加入"
        '
        'optKounenKanyuKbn1
        '
        Me.optKounenKanyuKbn1.Checked = True
        Me.optKounenKanyuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKounenKanyuKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optKounenKanyuKbn1.Name = "optKounenKanyuKbn1"
        Me.optKounenKanyuKbn1.Size = New System.Drawing.Size(56, 24)
        Me.optKounenKanyuKbn1.TabIndex = 2
        Me.optKounenKanyuKbn1.TabStop = True
        Me.optKounenKanyuKbn1.Text = "加入"
        '
        'gpbRouho
        '
        Me.gpbRouho.Controls.Add(Me.txtSakiKoyoRyoritsu)
        Me.gpbRouho.Controls.Add(Me.lblSakiKoyoRyoritsu1)
        Me.gpbRouho.Controls.Add(Me.lblKoyoRyoritsuSetsumei)
        Me.gpbRouho.Controls.Add(Me.lblSen6)
        Me.gpbRouho.Controls.Add(Me.txtKoyoRyoritsu)
        Me.gpbRouho.Controls.Add(Me.lblColon29)
        Me.gpbRouho.Controls.Add(Me.lblKoyoRyoritsu)
        Me.gpbRouho.Controls.Add(Me.JalnorexLabel2)
        Me.gpbRouho.Controls.Add(Me.JalnorexLabel1)
        Me.gpbRouho.Controls.Add(Me.txtRouhoJimushoCode3)
        Me.gpbRouho.Controls.Add(Me.JalnorexGroupBox4)
        Me.gpbRouho.Controls.Add(Me.txtRouhoJimushoCode2)
        Me.gpbRouho.Controls.Add(Me.cboRouhoJigyoshoKbn)
        Me.gpbRouho.Controls.Add(Me.lblColon25)
        Me.gpbRouho.Controls.Add(Me.lblRouhoJigyoshoKbn)
        Me.gpbRouho.Controls.Add(Me.cboRouhoHasuShori)
        Me.gpbRouho.Controls.Add(Me.txtRouhoJimushoCode1)
        Me.gpbRouho.Controls.Add(Me.lblColon22)
        Me.gpbRouho.Controls.Add(Me.lblColon21)
        Me.gpbRouho.Controls.Add(Me.lblRouhoHasuShori)
        Me.gpbRouho.Controls.Add(Me.lblRouhoJimushoNumber)
        Me.gpbRouho.Controls.Add(Me.lblColon20)
        Me.gpbRouho.Controls.Add(Me.lblRouhoKanyuKbn)
        Me.gpbRouho.Controls.Add(Me.SakiKoyoRyoritsu2)
        Me.gpbRouho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance58.ForeColor = System.Drawing.Color.Blue
        Me.gpbRouho.HeaderAppearance = Appearance58
        Me.gpbRouho.Location = New System.Drawing.Point(440, 312)
        Me.gpbRouho.Name = "gpbRouho"
        Me.gpbRouho.Size = New System.Drawing.Size(386, 200)
        Me.gpbRouho.TabIndex = 4
        Me.gpbRouho.Text = "労働保険"
        '
        'txtSakiKoyoRyoritsu
        '
        Me.txtSakiKoyoRyoritsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSakiKoyoRyoritsu.CalculateValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtSakiKoyoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtSakiKoyoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtSakiKoyoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSakiKoyoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSakiKoyoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSakiKoyoRyoritsu.Format = New GrapeCity.Win.Input.NumberFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSakiKoyoRyoritsu.Location = New System.Drawing.Point(309, 140)
        Me.txtSakiKoyoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtSakiKoyoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSakiKoyoRyoritsu.Name = "txtSakiKoyoRyoritsu"
        Me.txtSakiKoyoRyoritsu.ReadOnly = True
        Me.txtSakiKoyoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSakiKoyoRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtSakiKoyoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSakiKoyoRyoritsu.TabIndex = 8
        Me.txtSakiKoyoRyoritsu.TabStop = False
        Me.txtSakiKoyoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSakiKoyoRyoritsu.Value = New Decimal(New Integer() {999999, 0, 0, 196608})
        '
        'lblSakiKoyoRyoritsu1
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblSakiKoyoRyoritsu1.Appearance = Appearance59
        Me.lblSakiKoyoRyoritsu1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSakiKoyoRyoritsu1.Location = New System.Drawing.Point(249, 142)
        Me.lblSakiKoyoRyoritsu1.Name = "lblSakiKoyoRyoritsu1"
        Me.lblSakiKoyoRyoritsu1.Size = New System.Drawing.Size(64, 24)
        Me.lblSakiKoyoRyoritsu1.TabIndex = 1778
        Me.lblSakiKoyoRyoritsu1.Text = "(12月以降"
        '
        'lblKoyoRyoritsuSetsumei
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblKoyoRyoritsuSetsumei.Appearance = Appearance60
        Me.lblKoyoRyoritsuSetsumei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoRyoritsuSetsumei.JustifyFull = True
        Me.lblKoyoRyoritsuSetsumei.Location = New System.Drawing.Point(8, 169)
        Me.lblKoyoRyoritsuSetsumei.Name = "lblKoyoRyoritsuSetsumei"
        Me.lblKoyoRyoritsuSetsumei.Size = New System.Drawing.Size(360, 24)
        Me.lblKoyoRyoritsuSetsumei.TabIndex = 1777
        Me.lblKoyoRyoritsuSetsumei.Text = "※ﾄｯﾌﾟﾒﾆｭｰ『23．共通ﾏｽﾀ設定』⇒『04．給与計算 税率設定』で登録します。"
        '
        'lblSen6
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblSen6.Appearance = Appearance61
        Me.lblSen6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen6.JustifyFull = True
        Me.lblSen6.Location = New System.Drawing.Point(208, 142)
        Me.lblSen6.Name = "lblSen6"
        Me.lblSen6.Size = New System.Drawing.Size(40, 24)
        Me.lblSen6.TabIndex = 1776
        Me.lblSen6.Text = "/1000"
        '
        'txtKoyoRyoritsu
        '
        Me.txtKoyoRyoritsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtKoyoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoyoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.Resets
        Me.txtKoyoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtKoyoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKoyoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoyoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKoyoRyoritsu.Location = New System.Drawing.Point(144, 140)
        Me.txtKoyoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKoyoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoyoRyoritsu.Name = "txtKoyoRyoritsu"
        Me.txtKoyoRyoritsu.ReadOnly = True
        Me.txtKoyoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.Calculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKoyoRyoritsu.Size = New System.Drawing.Size(64, 24)
        Me.txtKoyoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyoRyoritsu.TabIndex = 7
        Me.txtKoyoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKoyoRyoritsu.Value = Nothing
        '
        'lblColon29
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblColon29.Appearance = Appearance62
        Me.lblColon29.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon29.JustifyFull = True
        Me.lblColon29.Location = New System.Drawing.Point(112, 140)
        Me.lblColon29.Name = "lblColon29"
        Me.lblColon29.Size = New System.Drawing.Size(16, 24)
        Me.lblColon29.TabIndex = 1774
        Me.lblColon29.Text = "："
        '
        'lblKoyoRyoritsu
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblKoyoRyoritsu.Appearance = Appearance63
        Me.lblKoyoRyoritsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoRyoritsu.JustifyFull = True
        Me.lblKoyoRyoritsu.Location = New System.Drawing.Point(16, 140)
        Me.lblKoyoRyoritsu.Name = "lblKoyoRyoritsu"
        Me.lblKoyoRyoritsu.Size = New System.Drawing.Size(88, 24)
        Me.lblKoyoRyoritsu.TabIndex = 1773
        Me.lblKoyoRyoritsu.Text = "雇用保険料率"
        '
        'JalnorexLabel2
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance64
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel2.JustifyFull = True
        Me.JalnorexLabel2.Location = New System.Drawing.Point(272, 53)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 1772
        Me.JalnorexLabel2.Text = "－"
        '
        'JalnorexLabel1
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance65
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(192, 53)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel1.TabIndex = 1771
        Me.JalnorexLabel1.Text = "－"
        '
        'txtRouhoJimushoCode3
        '
        Me.txtRouhoJimushoCode3.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtRouhoJimushoCode3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtRouhoJimushoCode3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtRouhoJimushoCode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRouhoJimushoCode3.Format = "Aa9"
        Me.txtRouhoJimushoCode3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRouhoJimushoCode3.Location = New System.Drawing.Point(288, 53)
        Me.txtRouhoJimushoCode3.MaxLength = 1
        Me.txtRouhoJimushoCode3.Name = "txtRouhoJimushoCode3"
        Me.txtRouhoJimushoCode3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtRouhoJimushoCode3.Size = New System.Drawing.Size(24, 24)
        Me.txtRouhoJimushoCode3.TabIndex = 4
        Me.txtRouhoJimushoCode3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'JalnorexGroupBox4
        '
        Me.JalnorexGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox4.Controls.Add(Me.optRouhoKanyuKbn2)
        Me.JalnorexGroupBox4.Controls.Add(Me.optRouhoKanyuKbn1)
        Appearance66.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox4.HeaderAppearance = Appearance66
        Me.JalnorexGroupBox4.Location = New System.Drawing.Point(144, 24)
        Me.JalnorexGroupBox4.Name = "JalnorexGroupBox4"
        Me.JalnorexGroupBox4.Size = New System.Drawing.Size(152, 24)
        Me.JalnorexGroupBox4.TabIndex = 1
        '
        'optRouhoKanyuKbn2
        '
        Me.optRouhoKanyuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRouhoKanyuKbn2.Location = New System.Drawing.Point(72, 0)
        Me.optRouhoKanyuKbn2.Name = "optRouhoKanyuKbn2"
        Me.optRouhoKanyuKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optRouhoKanyuKbn2.TabIndex = 3
        Me.optRouhoKanyuKbn2.Text = "未加入"
        '
        'optRouhoKanyuKbn1
        '
        Me.optRouhoKanyuKbn1.Checked = True
        Me.optRouhoKanyuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optRouhoKanyuKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optRouhoKanyuKbn1.Name = "optRouhoKanyuKbn1"
        Me.optRouhoKanyuKbn1.Size = New System.Drawing.Size(56, 24)
        Me.optRouhoKanyuKbn1.TabIndex = 2
        Me.optRouhoKanyuKbn1.TabStop = True
        Me.optRouhoKanyuKbn1.Text = "加入"
        '
        'txtRouhoJimushoCode2
        '
        Me.txtRouhoJimushoCode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtRouhoJimushoCode2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtRouhoJimushoCode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtRouhoJimushoCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRouhoJimushoCode2.Format = "Aa9"
        Me.txtRouhoJimushoCode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRouhoJimushoCode2.Location = New System.Drawing.Point(208, 53)
        Me.txtRouhoJimushoCode2.MaxLength = 6
        Me.txtRouhoJimushoCode2.Name = "txtRouhoJimushoCode2"
        Me.txtRouhoJimushoCode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtRouhoJimushoCode2.Size = New System.Drawing.Size(64, 24)
        Me.txtRouhoJimushoCode2.TabIndex = 3
        Me.txtRouhoJimushoCode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'cboRouhoJigyoshoKbn
        '
        Me.cboRouhoJigyoshoKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboRouhoJigyoshoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRouhoJigyoshoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboRouhoJigyoshoKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboRouhoJigyoshoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "一般事業", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "農林水産・清酒製造業", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "建設業", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboRouhoJigyoshoKbn.Location = New System.Drawing.Point(144, 82)
        Me.cboRouhoJigyoshoKbn.Name = "cboRouhoJigyoshoKbn"
        Me.cboRouhoJigyoshoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboRouhoJigyoshoKbn.Size = New System.Drawing.Size(184, 24)
        Me.cboRouhoJigyoshoKbn.TabIndex = 5
        Me.cboRouhoJigyoshoKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboRouhoJigyoshoKbn.Value = ""
        '
        'lblColon25
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblColon25.Appearance = Appearance67
        Me.lblColon25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon25.JustifyFull = True
        Me.lblColon25.Location = New System.Drawing.Point(112, 82)
        Me.lblColon25.Name = "lblColon25"
        Me.lblColon25.Size = New System.Drawing.Size(16, 24)
        Me.lblColon25.TabIndex = 103
        Me.lblColon25.Text = "："
        '
        'lblRouhoJigyoshoKbn
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblRouhoJigyoshoKbn.Appearance = Appearance68
        Me.lblRouhoJigyoshoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRouhoJigyoshoKbn.JustifyFull = True
        Me.lblRouhoJigyoshoKbn.Location = New System.Drawing.Point(16, 82)
        Me.lblRouhoJigyoshoKbn.Name = "lblRouhoJigyoshoKbn"
        Me.lblRouhoJigyoshoKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblRouhoJigyoshoKbn.TabIndex = 102
        Me.lblRouhoJigyoshoKbn.Text = "事業区分"
        '
        'cboRouhoHasuShori
        '
        Me.cboRouhoHasuShori.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.cboRouhoHasuShori.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRouhoHasuShori.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboRouhoHasuShori.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboRouhoHasuShori.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "政府管掌", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り捨て", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "切り上げ", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "四捨五入", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboRouhoHasuShori.Location = New System.Drawing.Point(144, 111)
        Me.cboRouhoHasuShori.Name = "cboRouhoHasuShori"
        Me.cboRouhoHasuShori.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboRouhoHasuShori.Size = New System.Drawing.Size(136, 24)
        Me.cboRouhoHasuShori.TabIndex = 6
        Me.cboRouhoHasuShori.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboRouhoHasuShori.Value = ""
        '
        'txtRouhoJimushoCode1
        '
        Me.txtRouhoJimushoCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtRouhoJimushoCode1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flash
        Me.txtRouhoJimushoCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtRouhoJimushoCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRouhoJimushoCode1.Format = "Aa9"
        Me.txtRouhoJimushoCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtRouhoJimushoCode1.Location = New System.Drawing.Point(144, 53)
        Me.txtRouhoJimushoCode1.MaxLength = 4
        Me.txtRouhoJimushoCode1.Name = "txtRouhoJimushoCode1"
        Me.txtRouhoJimushoCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtRouhoJimushoCode1.Size = New System.Drawing.Size(48, 24)
        Me.txtRouhoJimushoCode1.TabIndex = 2
        Me.txtRouhoJimushoCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon22
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblColon22.Appearance = Appearance69
        Me.lblColon22.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon22.JustifyFull = True
        Me.lblColon22.Location = New System.Drawing.Point(112, 111)
        Me.lblColon22.Name = "lblColon22"
        Me.lblColon22.Size = New System.Drawing.Size(16, 24)
        Me.lblColon22.TabIndex = 100
        Me.lblColon22.Text = "："
        '
        'lblColon21
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblColon21.Appearance = Appearance70
        Me.lblColon21.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon21.JustifyFull = True
        Me.lblColon21.Location = New System.Drawing.Point(112, 53)
        Me.lblColon21.Name = "lblColon21"
        Me.lblColon21.Size = New System.Drawing.Size(16, 24)
        Me.lblColon21.TabIndex = 100
        Me.lblColon21.Text = "："
        '
        'lblRouhoHasuShori
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblRouhoHasuShori.Appearance = Appearance71
        Me.lblRouhoHasuShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRouhoHasuShori.JustifyFull = True
        Me.lblRouhoHasuShori.Location = New System.Drawing.Point(16, 111)
        Me.lblRouhoHasuShori.Name = "lblRouhoHasuShori"
        Me.lblRouhoHasuShori.Size = New System.Drawing.Size(88, 24)
        Me.lblRouhoHasuShori.TabIndex = 100
        Me.lblRouhoHasuShori.Text = "端数処理"
        '
        'lblRouhoJimushoNumber
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblRouhoJimushoNumber.Appearance = Appearance72
        Me.lblRouhoJimushoNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRouhoJimushoNumber.JustifyFull = True
        Me.lblRouhoJimushoNumber.Location = New System.Drawing.Point(16, 53)
        Me.lblRouhoJimushoNumber.Name = "lblRouhoJimushoNumber"
        Me.lblRouhoJimushoNumber.Size = New System.Drawing.Size(88, 24)
        Me.lblRouhoJimushoNumber.TabIndex = 100
        Me.lblRouhoJimushoNumber.Text = "事業所番号"
        '
        'lblColon20
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblColon20.Appearance = Appearance73
        Me.lblColon20.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon20.JustifyFull = True
        Me.lblColon20.Location = New System.Drawing.Point(112, 24)
        Me.lblColon20.Name = "lblColon20"
        Me.lblColon20.Size = New System.Drawing.Size(16, 24)
        Me.lblColon20.TabIndex = 100
        Me.lblColon20.Text = "："
        '
        'lblRouhoKanyuKbn
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblRouhoKanyuKbn.Appearance = Appearance74
        Me.lblRouhoKanyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRouhoKanyuKbn.JustifyFull = True
        Me.lblRouhoKanyuKbn.Location = New System.Drawing.Point(16, 24)
        Me.lblRouhoKanyuKbn.Name = "lblRouhoKanyuKbn"
        Me.lblRouhoKanyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.lblRouhoKanyuKbn.TabIndex = 100
        Me.lblRouhoKanyuKbn.Text = "労働保険加入"
        '
        'SakiKoyoRyoritsu2
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.SakiKoyoRyoritsu2.Appearance = Appearance75
        Me.SakiKoyoRyoritsu2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SakiKoyoRyoritsu2.Location = New System.Drawing.Point(374, 142)
        Me.SakiKoyoRyoritsu2.Name = "SakiKoyoRyoritsu2"
        Me.SakiKoyoRyoritsu2.Size = New System.Drawing.Size(10, 24)
        Me.SakiKoyoRyoritsu2.TabIndex = 1780
        Me.SakiKoyoRyoritsu2.Text = ")"
        '
        'lblStartYmdLabel
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblStartYmdLabel.Appearance = Appearance76
        Me.lblStartYmdLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartYmdLabel.JustifyFull = True
        Me.lblStartYmdLabel.Location = New System.Drawing.Point(584, 8)
        Me.lblStartYmdLabel.Name = "lblStartYmdLabel"
        Me.lblStartYmdLabel.Size = New System.Drawing.Size(88, 24)
        Me.lblStartYmdLabel.TabIndex = 601
        Me.lblStartYmdLabel.Text = "適用開始日"
        '
        'lblColon26
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblColon26.Appearance = Appearance77
        Me.lblColon26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon26.JustifyFull = True
        Me.lblColon26.Location = New System.Drawing.Point(680, 8)
        Me.lblColon26.Name = "lblColon26"
        Me.lblColon26.Size = New System.Drawing.Size(16, 24)
        Me.lblColon26.TabIndex = 602
        Me.lblColon26.Text = "："
        '
        'lblStartYmd
        '
        Appearance78.TextVAlignAsString = "Middle"
        Me.lblStartYmd.Appearance = Appearance78
        Me.lblStartYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartYmd.JustifyFull = True
        Me.lblStartYmd.Location = New System.Drawing.Point(704, 8)
        Me.lblStartYmd.Name = "lblStartYmd"
        Me.lblStartYmd.Size = New System.Drawing.Size(112, 24)
        Me.lblStartYmd.TabIndex = 603
        '
        'frmNkyBasicHokenInfo
        '
        Me.Controls.Add(Me.lblStartYmd)
        Me.Controls.Add(Me.lblColon26)
        Me.Controls.Add(Me.lblStartYmdLabel)
        Me.Controls.Add(Me.gpbRouho)
        Me.Controls.Add(Me.gpbKounen)
        Me.Controls.Add(Me.gpbKikin)
        Me.Controls.Add(Me.gpbKenpo)
        Me.Controls.Add(Me.lblHokenZyouhou)
        Me.Name = "frmNkyBasicHokenInfo"
        Me.Controls.SetChildIndex(Me.lblHokenZyouhou, 0)
        Me.Controls.SetChildIndex(Me.gpbKenpo, 0)
        Me.Controls.SetChildIndex(Me.gpbKikin, 0)
        Me.Controls.SetChildIndex(Me.gpbKounen, 0)
        Me.Controls.SetChildIndex(Me.gpbRouho, 0)
        Me.Controls.SetChildIndex(Me.lblStartYmdLabel, 0)
        Me.Controls.SetChildIndex(Me.lblColon26, 0)
        Me.Controls.SetChildIndex(Me.lblStartYmd, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbKenpo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKenpo.ResumeLayout(False)
        CType(Me.txtKosodateRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoSeiriCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoSeiriCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoJimushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKenpoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKaigoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKenpoHasuShori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.gpbKikin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKikin.ResumeLayout(False)
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox3.ResumeLayout(False)
        CType(Me.txtKikinShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKikinRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKikinHasuShori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKikinJimushoNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKikinNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKounen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKounen.ResumeLayout(False)
        CType(Me.txtKounenShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounaiSenninRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKounenHasuShori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenSeiriCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenSeiriCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox2.ResumeLayout(False)
        CType(Me.gpbRouho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRouho.ResumeLayout(False)
        CType(Me.txtSakiKoyoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRouhoJimushoCode3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox4.ResumeLayout(False)
        CType(Me.txtRouhoJimushoCode2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRouhoJigyoshoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRouhoHasuShori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRouhoJimushoCode1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

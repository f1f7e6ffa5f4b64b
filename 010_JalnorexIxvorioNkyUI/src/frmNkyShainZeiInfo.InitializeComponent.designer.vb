Partial Public Class frmNkyShainZeiInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
    Implements NkyJalnorexGuide2Interface

    'Windows フォーム デザイナーで使用されます。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShichosonName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.gpbFurikomi1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.chkShichosonCodeChangeKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.gpbTenkyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboToneYokunenKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblShichosonCodeChangeKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiKojinCodeAfter6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblJyuminzeiKojinCodeAfter6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShichosonCodeAfter6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShichosonCodeAfter6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShichosonNameAfter6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblJushochui2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJushochui1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJusho2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtJusho1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon3_1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJusho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbJyuminzeiChoshuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optJyuminzeiChoshuKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optJyuminzeiChoshuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblShichoson = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShichosonCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblJyuminzeiYoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJyuminzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJyuminzeiYokuCount = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYokuCount = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzeiYoku5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYoku5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzeiYoku4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYoku4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzeiYoku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYoku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzeiYoku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYoku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzeiYoku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiYoku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzei7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzei6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblJyuminzei12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblJyuminzei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJyuminzeiChoshuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtJyuminzeiKojinCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblKozaCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZeigakuhyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboZeigakuhyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlKisetsuHiyatoiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.cboKisetsuHiyatoiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKisetsuHiyatoiKbnColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKisetsuHiyatoiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.txtShichosonName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFurikomi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFurikomi1.SuspendLayout()
        CType(Me.chkShichosonCodeChangeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTenkyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTenkyo.SuspendLayout()
        CType(Me.cboToneYokunenKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiKojinCodeAfter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShichosonCodeAfter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShichosonNameAfter6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJusho2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJusho1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbJyuminzeiChoshuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJyuminzeiChoshuKbn.SuspendLayout()
        CType(Me.txtShichosonCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYokuCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYoku5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYoku4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYoku3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYoku2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiYoku1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzei2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJyuminzeiKojinCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZeigakuhyoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        Me.pnlKisetsuHiyatoiKbn.SuspendLayout()
        CType(Me.cboKisetsuHiyatoiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 26
        '
        'lblTeiseiMode
        '
        appearance3.TextHAlignAsString = "Center"
        appearance3.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = appearance3
        Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeiseiMode.Location = New System.Drawing.Point(729, 0)
        Me.lblTeiseiMode.Name = "lblTeiseiMode"
        Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
        Me.lblTeiseiMode.TabIndex = 1717
        Me.lblTeiseiMode.Text = STR_TEISEIMODE
        '
        'txtShichosonName
        '
        Me.txtShichosonName.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtShichosonName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShichosonName.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShichosonName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShichosonName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShichosonName.Location = New System.Drawing.Point(216, 61)
        Me.txtShichosonName.Name = "txtShichosonName"
        Me.txtShichosonName.ReadOnly = True
        Me.txtShichosonName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShichosonName.Size = New System.Drawing.Size(210, 24)
        Me.txtShichosonName.TabIndex = 5
        Me.txtShichosonName.TabStop = False
        Me.txtShichosonName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbFurikomi1
        '
        Me.gpbFurikomi1.Controls.Add(Me.chkShichosonCodeChangeKbn)
        Me.gpbFurikomi1.Controls.Add(Me.gpbTenkyo)
        Me.gpbFurikomi1.Controls.Add(Me.lblJushochui2)
        Me.gpbFurikomi1.Controls.Add(Me.lblJushochui1)
        Me.gpbFurikomi1.Controls.Add(Me.txtJusho2)
        Me.gpbFurikomi1.Controls.Add(Me.txtJusho1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon3_1)
        Me.gpbFurikomi1.Controls.Add(Me.lblJusho)
        Me.gpbFurikomi1.Controls.Add(Me.txtShichosonName)
        Me.gpbFurikomi1.Controls.Add(Me.gpbJyuminzeiChoshuKbn)
        Me.gpbFurikomi1.Controls.Add(Me.lblShichoson)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon3)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon7)
        Me.gpbFurikomi1.Controls.Add(Me.txtShichosonCode)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon6)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYokuCount)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYokuCount)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku5)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYoku5)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku4)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYoku4)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku3)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYoku3)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku2)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYoku2)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiYoku1)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiYoku1)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei7)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei7)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei6)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei6)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei1)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei1)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei12)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei12)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei11)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei11)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei10)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei10)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei9)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei9)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei8)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei8)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei5)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei5)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei4)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei4)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei3)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei3)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzei2)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzei2)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon5)
        Me.gpbFurikomi1.Controls.Add(Me.lblJyuminzeiChoshuKbn)
        Me.gpbFurikomi1.Controls.Add(Me.txtJyuminzeiKojinCode)
        Me.gpbFurikomi1.Controls.Add(Me.lblKozaCode1)
        Me.gpbFurikomi1.Controls.Add(Me.lblColon4)
        Me.gpbFurikomi1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance68.ForeColor = System.Drawing.Color.Blue
        Me.gpbFurikomi1.HeaderAppearance = appearance68
        Me.gpbFurikomi1.Location = New System.Drawing.Point(24, 120)
        Me.gpbFurikomi1.Name = "gpbFurikomi1"
        Me.gpbFurikomi1.Size = New System.Drawing.Size(816, 390)
        Me.gpbFurikomi1.TabIndex = 6
        Me.gpbFurikomi1.Text = "住民税"
        '
        'chkShichosonCodeChangeKbn
        '
        Me.chkShichosonCodeChangeKbn.Checked = True
        Me.chkShichosonCodeChangeKbn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShichosonCodeChangeKbn.Location = New System.Drawing.Point(18, 101)
        Me.chkShichosonCodeChangeKbn.Name = "chkShichosonCodeChangeKbn"
        Me.chkShichosonCodeChangeKbn.Size = New System.Drawing.Size(597, 25)
        Me.chkShichosonCodeChangeKbn.TabIndex = 10
        Me.chkShichosonCodeChangeKbn.Text = "納付先変更区分　　（転居等により、6月以降の住民税の納付先が現在の納付先と異なる場合のみ入力" & _
            "）"
        '
        'gpbTenkyo
        '
        Me.gpbTenkyo.Controls.Add(Me.cboToneYokunenKbn)
        Me.gpbTenkyo.Controls.Add(Me.lblShichosonCodeChangeKbn2)
        Me.gpbTenkyo.Controls.Add(Me.txtJyuminzeiKojinCodeAfter6)
        Me.gpbTenkyo.Controls.Add(Me.lblJyuminzeiKojinCodeAfter6)
        Me.gpbTenkyo.Controls.Add(Me.lblColon9)
        Me.gpbTenkyo.Controls.Add(Me.txtShichosonCodeAfter6)
        Me.gpbTenkyo.Controls.Add(Me.lblColon8)
        Me.gpbTenkyo.Controls.Add(Me.lblShichosonCodeAfter6)
        Me.gpbTenkyo.Controls.Add(Me.txtShichosonNameAfter6)
        appearance62.ForeColor = System.Drawing.Color.Blue
        Me.gpbTenkyo.HeaderAppearance = appearance62
        Me.gpbTenkyo.Location = New System.Drawing.Point(9, 110)
        Me.gpbTenkyo.Name = "gpbTenkyo"
        Me.gpbTenkyo.Size = New System.Drawing.Size(766, 85)
        Me.gpbTenkyo.TabIndex = 11
        '
        'cboToneYokunenKbn
        '
        Me.cboToneYokunenKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboToneYokunenKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboToneYokunenKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboToneYokunenKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboToneYokunenKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "当年6月より納付先を変更", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "翌年6月より納付先を変更", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboToneYokunenKbn.Location = New System.Drawing.Point(6, 17)
        Me.cboToneYokunenKbn.Name = "cboToneYokunenKbn"
        Me.cboToneYokunenKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboToneYokunenKbn.Size = New System.Drawing.Size(230, 24)
        Me.cboToneYokunenKbn.TabIndex = 11
        Me.cboToneYokunenKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboToneYokunenKbn.Value = ""
        '
        'lblShichosonCodeChangeKbn2
        '
        appearance64.TextVAlignAsString = "Middle"
        Me.lblShichosonCodeChangeKbn2.Appearance = appearance64
        Me.lblShichosonCodeChangeKbn2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShichosonCodeChangeKbn2.JustifyFull = True
        Me.lblShichosonCodeChangeKbn2.Location = New System.Drawing.Point(258, 17)
        Me.lblShichosonCodeChangeKbn2.Name = "lblShichosonCodeChangeKbn2"
        Me.lblShichosonCodeChangeKbn2.Size = New System.Drawing.Size(341, 24)
        Me.lblShichosonCodeChangeKbn2.TabIndex = 1668
        Me.lblShichosonCodeChangeKbn2.Text = "※令和X年6月分の住民税徴収より、納付先を自動で切り替えます。"
        '
        'txtJyuminzeiKojinCodeAfter6
        '
        Me.txtJyuminzeiKojinCodeAfter6.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtJyuminzeiKojinCodeAfter6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiKojinCodeAfter6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiKojinCodeAfter6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJyuminzeiKojinCodeAfter6.Format = "Aa9"
        Me.txtJyuminzeiKojinCodeAfter6.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJyuminzeiKojinCodeAfter6.Location = New System.Drawing.Point(579, 52)
        Me.txtJyuminzeiKojinCodeAfter6.MaxLength = 11
        Me.txtJyuminzeiKojinCodeAfter6.Name = "txtJyuminzeiKojinCodeAfter6"
        Me.txtJyuminzeiKojinCodeAfter6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiKojinCodeAfter6.Size = New System.Drawing.Size(160, 24)
        Me.txtJyuminzeiKojinCodeAfter6.TabIndex = 13
        Me.txtJyuminzeiKojinCodeAfter6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblJyuminzeiKojinCodeAfter6
        '
        appearance65.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiKojinCodeAfter6.Appearance = appearance65
        Me.lblJyuminzeiKojinCodeAfter6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiKojinCodeAfter6.JustifyFull = True
        Me.lblJyuminzeiKojinCodeAfter6.Location = New System.Drawing.Point(444, 52)
        Me.lblJyuminzeiKojinCodeAfter6.Name = "lblJyuminzeiKojinCodeAfter6"
        Me.lblJyuminzeiKojinCodeAfter6.Size = New System.Drawing.Size(115, 24)
        Me.lblJyuminzeiKojinCodeAfter6.TabIndex = 1667
        Me.lblJyuminzeiKojinCodeAfter6.Text = "宛名番号"
        '
        'lblColon9
        '
        appearance66.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = appearance66
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(563, 52)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(12, 24)
        Me.lblColon9.TabIndex = 1666
        Me.lblColon9.Text = "："
        '
        'txtShichosonCodeAfter6
        '
        Me.txtShichosonCodeAfter6.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtShichosonCodeAfter6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShichosonCodeAfter6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShichosonCodeAfter6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShichosonCodeAfter6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShichosonCodeAfter6.Format = "Aa9"
        Me.txtShichosonCodeAfter6.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShichosonCodeAfter6.Location = New System.Drawing.Point(149, 52)
        Me.txtShichosonCodeAfter6.MaxLength = 6
        Me.txtShichosonCodeAfter6.Name = "txtShichosonCodeAfter6"
        Me.txtShichosonCodeAfter6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShichosonCodeAfter6.Size = New System.Drawing.Size(56, 24)
        Me.txtShichosonCodeAfter6.TabIndex = 12
        Me.txtShichosonCodeAfter6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon8
        '
        appearance67.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = appearance67
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(133, 52)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(12, 24)
        Me.lblColon8.TabIndex = 1663
        Me.lblColon8.Text = "："
        '
        'lblShichosonCodeAfter6
        '
        appearance6.TextVAlignAsString = "Middle"
        Me.lblShichosonCodeAfter6.Appearance = appearance6
        Me.lblShichosonCodeAfter6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShichosonCodeAfter6.JustifyFull = True
        Me.lblShichosonCodeAfter6.Location = New System.Drawing.Point(6, 52)
        Me.lblShichosonCodeAfter6.Name = "lblShichosonCodeAfter6"
        Me.lblShichosonCodeAfter6.Size = New System.Drawing.Size(120, 24)
        Me.lblShichosonCodeAfter6.TabIndex = 1662
        Me.lblShichosonCodeAfter6.Text = "翌年6月以降納付先"
        '
        'txtShichosonNameAfter6
        '
        Me.txtShichosonNameAfter6.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtShichosonNameAfter6.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShichosonNameAfter6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShichosonNameAfter6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShichosonNameAfter6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShichosonNameAfter6.Location = New System.Drawing.Point(204, 52)
        Me.txtShichosonNameAfter6.Name = "txtShichosonNameAfter6"
        Me.txtShichosonNameAfter6.ReadOnly = True
        Me.txtShichosonNameAfter6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShichosonNameAfter6.Size = New System.Drawing.Size(210, 24)
        Me.txtShichosonNameAfter6.TabIndex = 1661
        Me.txtShichosonNameAfter6.TabStop = False
        Me.txtShichosonNameAfter6.Text = vbCrLf
        Me.txtShichosonNameAfter6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblJushochui2
        '
        appearance69.ForeColor = System.Drawing.Color.Blue
        Me.lblJushochui2.Appearance = appearance69
        Me.lblJushochui2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJushochui2.Location = New System.Drawing.Point(309, 88)
        Me.lblJushochui2.Name = "lblJushochui2"
        Me.lblJushochui2.Size = New System.Drawing.Size(320, 16)
        Me.lblJushochui2.TabIndex = 1751
        Me.lblJushochui2.Text = "転居前の納付先となりますのでご注意ください。"
        '
        'lblJushochui1
        '
        appearance21.ForeColor = System.Drawing.Color.Blue
        Me.lblJushochui1.Appearance = appearance21
        Me.lblJushochui1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJushochui1.Location = New System.Drawing.Point(18, 88)
        Me.lblJushochui1.Name = "lblJushochui1"
        Me.lblJushochui1.Size = New System.Drawing.Size(320, 16)
        Me.lblJushochui1.TabIndex = 1750
        Me.lblJushochui1.Text = "※年の途中で転居している場合、翌年5月までは"
        '
        'txtJusho2
        '
        Me.txtJusho2.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtJusho2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJusho2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJusho2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJusho2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJusho2.Location = New System.Drawing.Point(480, 35)
        Me.txtJusho2.Name = "txtJusho2"
        Me.txtJusho2.ReadOnly = True
        Me.txtJusho2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJusho2.Size = New System.Drawing.Size(328, 24)
        Me.txtJusho2.TabIndex = 1749
        Me.txtJusho2.TabStop = False
        Me.txtJusho2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtJusho1
        '
        Me.txtJusho1.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtJusho1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJusho1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJusho1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJusho1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJusho1.Location = New System.Drawing.Point(480, 12)
        Me.txtJusho1.Name = "txtJusho1"
        Me.txtJusho1.ReadOnly = True
        Me.txtJusho1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJusho1.Size = New System.Drawing.Size(328, 24)
        Me.txtJusho1.TabIndex = 1748
        Me.txtJusho1.TabStop = False
        Me.txtJusho1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon3_1
        '
        appearance23.TextVAlignAsString = "Middle"
        Me.lblColon3_1.Appearance = appearance23
        Me.lblColon3_1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3_1.JustifyFull = True
        Me.lblColon3_1.Location = New System.Drawing.Point(466, 12)
        Me.lblColon3_1.Name = "lblColon3_1"
        Me.lblColon3_1.Size = New System.Drawing.Size(12, 24)
        Me.lblColon3_1.TabIndex = 1747
        Me.lblColon3_1.Text = "："
        '
        'lblJusho
        '
        appearance24.TextVAlignAsString = "Middle"
        Me.lblJusho.Appearance = appearance24
        Me.lblJusho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJusho.JustifyFull = True
        Me.lblJusho.Location = New System.Drawing.Point(422, 12)
        Me.lblJusho.Name = "lblJusho"
        Me.lblJusho.Size = New System.Drawing.Size(40, 24)
        Me.lblJusho.TabIndex = 1746
        Me.lblJusho.Text = "住所"
        '
        'gpbJyuminzeiChoshuKbn
        '
        Me.gpbJyuminzeiChoshuKbn.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.gpbJyuminzeiChoshuKbn.Controls.Add(Me.optJyuminzeiChoshuKbn2)
        Me.gpbJyuminzeiChoshuKbn.Controls.Add(Me.optJyuminzeiChoshuKbn1)
        appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbJyuminzeiChoshuKbn.HeaderAppearance = appearance4
        Me.gpbJyuminzeiChoshuKbn.Location = New System.Drawing.Point(151, 15)
        Me.gpbJyuminzeiChoshuKbn.Name = "gpbJyuminzeiChoshuKbn"
        Me.gpbJyuminzeiChoshuKbn.Size = New System.Drawing.Size(184, 24)
        Me.gpbJyuminzeiChoshuKbn.TabIndex = 8
        '
        'optJyuminzeiChoshuKbn2
        '
        Me.optJyuminzeiChoshuKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJyuminzeiChoshuKbn2.Location = New System.Drawing.Point(104, 0)
        Me.optJyuminzeiChoshuKbn2.Name = "optJyuminzeiChoshuKbn2"
        Me.optJyuminzeiChoshuKbn2.Size = New System.Drawing.Size(72, 24)
        Me.optJyuminzeiChoshuKbn2.TabIndex = 7
        Me.optJyuminzeiChoshuKbn2.TabStop = True
        Me.optJyuminzeiChoshuKbn2.Text = "普通"
        '
        'optJyuminzeiChoshuKbn1
        '
        Me.optJyuminzeiChoshuKbn1.Checked = True
        Me.optJyuminzeiChoshuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJyuminzeiChoshuKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optJyuminzeiChoshuKbn1.Name = "optJyuminzeiChoshuKbn1"
        Me.optJyuminzeiChoshuKbn1.Size = New System.Drawing.Size(72, 24)
        Me.optJyuminzeiChoshuKbn1.TabIndex = 6
        Me.optJyuminzeiChoshuKbn1.TabStop = True
        Me.optJyuminzeiChoshuKbn1.Text = "特別"
        '
        'lblShichoson
        '
        appearance28.TextVAlignAsString = "Middle"
        Me.lblShichoson.Appearance = appearance28
        Me.lblShichoson.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShichoson.JustifyFull = True
        Me.lblShichoson.Location = New System.Drawing.Point(18, 61)
        Me.lblShichoson.Name = "lblShichoson"
        Me.lblShichoson.Size = New System.Drawing.Size(120, 24)
        Me.lblShichoson.TabIndex = 1445
        Me.lblShichoson.Text = "現在の住民税納付先"
        '
        'lblColon3
        '
        appearance5.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = appearance5
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(145, 61)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(12, 24)
        Me.lblColon3.TabIndex = 1659
        Me.lblColon3.Text = "："
        '
        'lblColon7
        '
        appearance16.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = appearance16
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(135, 314)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(12, 15)
        Me.lblColon7.TabIndex = 1745
        Me.lblColon7.Text = "："
        '
        'txtShichosonCode
        '
        Me.txtShichosonCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtShichosonCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShichosonCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShichosonCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShichosonCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShichosonCode.Format = "Aa9"
        Me.txtShichosonCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShichosonCode.Location = New System.Drawing.Point(161, 61)
        Me.txtShichosonCode.MaxLength = 6
        Me.txtShichosonCode.Name = "txtShichosonCode"
        Me.txtShichosonCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShichosonCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShichosonCode.TabIndex = 8
        Me.txtShichosonCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblJyuminzeiYoku
        '
        appearance29.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku.Appearance = appearance29
        Me.lblJyuminzeiYoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku.JustifyFull = True
        Me.lblJyuminzeiYoku.Location = New System.Drawing.Point(16, 314)
        Me.lblJyuminzeiYoku.Name = "lblJyuminzeiYoku"
        Me.lblJyuminzeiYoku.Size = New System.Drawing.Size(115, 15)
        Me.lblJyuminzeiYoku.TabIndex = 1744
        Me.lblJyuminzeiYoku.Text = "翌年"
        '
        'lblColon6
        '
        appearance22.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = appearance22
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(135, 201)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(12, 15)
        Me.lblColon6.TabIndex = 1743
        Me.lblColon6.Text = "："
        '
        'lblJyuminzei
        '
        appearance7.TextVAlignAsString = "Middle"
        Me.lblJyuminzei.Appearance = appearance7
        Me.lblJyuminzei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei.JustifyFull = True
        Me.lblJyuminzei.Location = New System.Drawing.Point(16, 201)
        Me.lblJyuminzei.Name = "lblJyuminzei"
        Me.lblJyuminzei.Size = New System.Drawing.Size(115, 15)
        Me.lblJyuminzei.TabIndex = 1742
        Me.lblJyuminzei.Text = "当年"
        '
        'lblJyuminzeiYokuCount
        '
        appearance33.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYokuCount.Appearance = appearance33
        Me.lblJyuminzeiYokuCount.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYokuCount.JustifyFull = True
        Me.lblJyuminzeiYokuCount.Location = New System.Drawing.Point(464, 333)
        Me.lblJyuminzeiYokuCount.Name = "lblJyuminzeiYokuCount"
        Me.lblJyuminzeiYokuCount.Size = New System.Drawing.Size(120, 15)
        Me.lblJyuminzeiYokuCount.TabIndex = 1741
        Me.lblJyuminzeiYokuCount.Text = "6月～翌5月の合計"
        '
        'txtJyuminzeiYokuCount
        '
        Me.txtJyuminzeiYokuCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYokuCount.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYokuCount.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYokuCount.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYokuCount.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYokuCount.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYokuCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYokuCount.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYokuCount.Location = New System.Drawing.Point(480, 352)
        Me.txtJyuminzeiYokuCount.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYokuCount.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYokuCount.Name = "txtJyuminzeiYokuCount"
        Me.txtJyuminzeiYokuCount.ReadOnly = True
        Me.txtJyuminzeiYokuCount.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYokuCount.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYokuCount.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYokuCount.TabIndex = 1740
        Me.txtJyuminzeiYokuCount.TabStop = False
        Me.txtJyuminzeiYokuCount.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYokuCount.Value = Nothing
        '
        'lblJyuminzeiYoku5
        '
        appearance15.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku5.Appearance = appearance15
        Me.lblJyuminzeiYoku5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku5.JustifyFull = True
        Me.lblJyuminzeiYoku5.Location = New System.Drawing.Point(396, 333)
        Me.lblJyuminzeiYoku5.Name = "lblJyuminzeiYoku5"
        Me.lblJyuminzeiYoku5.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzeiYoku5.TabIndex = 1739
        Me.lblJyuminzeiYoku5.Text = "5月"
        '
        'txtJyuminzeiYoku5
        '
        Me.txtJyuminzeiYoku5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYoku5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku5.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYoku5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYoku5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYoku5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYoku5.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYoku5.Location = New System.Drawing.Point(364, 352)
        Me.txtJyuminzeiYoku5.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYoku5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku5.Name = "txtJyuminzeiYoku5"
        Me.txtJyuminzeiYoku5.ReadOnly = True
        Me.txtJyuminzeiYoku5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYoku5.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYoku5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku5.TabIndex = 1738
        Me.txtJyuminzeiYoku5.TabStop = False
        Me.txtJyuminzeiYoku5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYoku5.Value = Nothing
        '
        'lblJyuminzeiYoku4
        '
        appearance17.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku4.Appearance = appearance17
        Me.lblJyuminzeiYoku4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku4.JustifyFull = True
        Me.lblJyuminzeiYoku4.Location = New System.Drawing.Point(309, 333)
        Me.lblJyuminzeiYoku4.Name = "lblJyuminzeiYoku4"
        Me.lblJyuminzeiYoku4.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzeiYoku4.TabIndex = 1737
        Me.lblJyuminzeiYoku4.Text = "4月"
        '
        'txtJyuminzeiYoku4
        '
        Me.txtJyuminzeiYoku4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYoku4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku4.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYoku4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYoku4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYoku4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYoku4.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYoku4.Location = New System.Drawing.Point(277, 352)
        Me.txtJyuminzeiYoku4.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYoku4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku4.Name = "txtJyuminzeiYoku4"
        Me.txtJyuminzeiYoku4.ReadOnly = True
        Me.txtJyuminzeiYoku4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYoku4.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYoku4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku4.TabIndex = 1736
        Me.txtJyuminzeiYoku4.TabStop = False
        Me.txtJyuminzeiYoku4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYoku4.Value = Nothing
        '
        'lblJyuminzeiYoku3
        '
        appearance18.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku3.Appearance = appearance18
        Me.lblJyuminzeiYoku3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku3.JustifyFull = True
        Me.lblJyuminzeiYoku3.Location = New System.Drawing.Point(222, 333)
        Me.lblJyuminzeiYoku3.Name = "lblJyuminzeiYoku3"
        Me.lblJyuminzeiYoku3.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzeiYoku3.TabIndex = 1735
        Me.lblJyuminzeiYoku3.Text = "3月"
        '
        'txtJyuminzeiYoku3
        '
        Me.txtJyuminzeiYoku3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYoku3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku3.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYoku3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYoku3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYoku3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYoku3.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYoku3.Location = New System.Drawing.Point(190, 352)
        Me.txtJyuminzeiYoku3.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYoku3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku3.Name = "txtJyuminzeiYoku3"
        Me.txtJyuminzeiYoku3.ReadOnly = True
        Me.txtJyuminzeiYoku3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYoku3.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYoku3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku3.TabIndex = 1734
        Me.txtJyuminzeiYoku3.TabStop = False
        Me.txtJyuminzeiYoku3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYoku3.Value = Nothing
        '
        'lblJyuminzeiYoku2
        '
        appearance19.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku2.Appearance = appearance19
        Me.lblJyuminzeiYoku2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku2.JustifyFull = True
        Me.lblJyuminzeiYoku2.Location = New System.Drawing.Point(151, 333)
        Me.lblJyuminzeiYoku2.Name = "lblJyuminzeiYoku2"
        Me.lblJyuminzeiYoku2.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzeiYoku2.TabIndex = 1733
        Me.lblJyuminzeiYoku2.Text = "2月"
        '
        'txtJyuminzeiYoku2
        '
        Me.txtJyuminzeiYoku2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYoku2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku2.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYoku2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYoku2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYoku2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYoku2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYoku2.Location = New System.Drawing.Point(103, 352)
        Me.txtJyuminzeiYoku2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYoku2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku2.Name = "txtJyuminzeiYoku2"
        Me.txtJyuminzeiYoku2.ReadOnly = True
        Me.txtJyuminzeiYoku2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYoku2.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYoku2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku2.TabIndex = 1732
        Me.txtJyuminzeiYoku2.TabStop = False
        Me.txtJyuminzeiYoku2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYoku2.Value = Nothing
        '
        'lblJyuminzeiYoku1
        '
        appearance34.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiYoku1.Appearance = appearance34
        Me.lblJyuminzeiYoku1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiYoku1.JustifyFull = True
        Me.lblJyuminzeiYoku1.Location = New System.Drawing.Point(48, 333)
        Me.lblJyuminzeiYoku1.Name = "lblJyuminzeiYoku1"
        Me.lblJyuminzeiYoku1.Size = New System.Drawing.Size(25, 15)
        Me.lblJyuminzeiYoku1.TabIndex = 1731
        Me.lblJyuminzeiYoku1.Text = "1月"
        '
        'txtJyuminzeiYoku1
        '
        Me.txtJyuminzeiYoku1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJyuminzeiYoku1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku1.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzeiYoku1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiYoku1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzeiYoku1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzeiYoku1.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzeiYoku1.Location = New System.Drawing.Point(16, 352)
        Me.txtJyuminzeiYoku1.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzeiYoku1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzeiYoku1.Name = "txtJyuminzeiYoku1"
        Me.txtJyuminzeiYoku1.ReadOnly = True
        Me.txtJyuminzeiYoku1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiYoku1.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzeiYoku1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiYoku1.TabIndex = 1730
        Me.txtJyuminzeiYoku1.TabStop = False
        Me.txtJyuminzeiYoku1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzeiYoku1.Value = Nothing
        '
        'lblJyuminzei7
        '
        appearance35.TextVAlignAsString = "Middle"
        Me.lblJyuminzei7.Appearance = appearance35
        Me.lblJyuminzei7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei7.JustifyFull = True
        Me.lblJyuminzei7.Location = New System.Drawing.Point(135, 267)
        Me.lblJyuminzei7.Name = "lblJyuminzei7"
        Me.lblJyuminzei7.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei7.TabIndex = 1729
        Me.lblJyuminzei7.Text = "7月"
        '
        'txtJyuminzei7
        '
        Me.txtJyuminzei7.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei7.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei7.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei7.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei7.Location = New System.Drawing.Point(103, 286)
        Me.txtJyuminzei7.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei7.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei7.Name = "txtJyuminzei7"
        Me.txtJyuminzei7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei7.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei7.TabIndex = 20
        Me.txtJyuminzei7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei7.Value = Nothing
        '
        'lblJyuminzei6
        '
        appearance36.TextVAlignAsString = "Middle"
        Me.lblJyuminzei6.Appearance = appearance36
        Me.lblJyuminzei6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei6.JustifyFull = True
        Me.lblJyuminzei6.Location = New System.Drawing.Point(48, 267)
        Me.lblJyuminzei6.Name = "lblJyuminzei6"
        Me.lblJyuminzei6.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei6.TabIndex = 1727
        Me.lblJyuminzei6.Text = "6月"
        '
        'txtJyuminzei6
        '
        Me.txtJyuminzei6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei6.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei6.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei6.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei6.Location = New System.Drawing.Point(16, 286)
        Me.txtJyuminzei6.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei6.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei6.Name = "txtJyuminzei6"
        Me.txtJyuminzei6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei6.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei6.TabIndex = 19
        Me.txtJyuminzei6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei6.Value = Nothing
        '
        'lblJyuminzei1
        '
        appearance37.TextVAlignAsString = "Middle"
        Me.lblJyuminzei1.Appearance = appearance37
        Me.lblJyuminzei1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei1.JustifyFull = True
        Me.lblJyuminzei1.Location = New System.Drawing.Point(48, 220)
        Me.lblJyuminzei1.Name = "lblJyuminzei1"
        Me.lblJyuminzei1.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei1.TabIndex = 1725
        Me.lblJyuminzei1.Text = "1月"
        '
        'txtJyuminzei1
        '
        Me.txtJyuminzei1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei1.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei1.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei1.Location = New System.Drawing.Point(16, 239)
        Me.txtJyuminzei1.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei1.Name = "txtJyuminzei1"
        Me.txtJyuminzei1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei1.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei1.TabIndex = 14
        Me.txtJyuminzei1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei1.Value = Nothing
        '
        'lblJyuminzei12
        '
        appearance38.TextVAlignAsString = "Middle"
        Me.lblJyuminzei12.Appearance = appearance38
        Me.lblJyuminzei12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei12.JustifyFull = True
        Me.lblJyuminzei12.Location = New System.Drawing.Point(566, 267)
        Me.lblJyuminzei12.Name = "lblJyuminzei12"
        Me.lblJyuminzei12.Size = New System.Drawing.Size(32, 15)
        Me.lblJyuminzei12.TabIndex = 1723
        Me.lblJyuminzei12.Text = "12月"
        '
        'txtJyuminzei12
        '
        Me.txtJyuminzei12.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei12.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei12.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei12.Location = New System.Drawing.Point(538, 286)
        Me.txtJyuminzei12.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei12.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei12.Name = "txtJyuminzei12"
        Me.txtJyuminzei12.ReadOnly = True
        Me.txtJyuminzei12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei12.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei12.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei12.TabIndex = 25
        Me.txtJyuminzei12.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei12.Value = Nothing
        '
        'lblJyuminzei11
        '
        appearance39.TextVAlignAsString = "Middle"
        Me.lblJyuminzei11.Appearance = appearance39
        Me.lblJyuminzei11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei11.JustifyFull = True
        Me.lblJyuminzei11.Location = New System.Drawing.Point(479, 267)
        Me.lblJyuminzei11.Name = "lblJyuminzei11"
        Me.lblJyuminzei11.Size = New System.Drawing.Size(32, 15)
        Me.lblJyuminzei11.TabIndex = 1721
        Me.lblJyuminzei11.Text = "11月"
        '
        'txtJyuminzei11
        '
        Me.txtJyuminzei11.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei11.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei11.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei11.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei11.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei11.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei11.Location = New System.Drawing.Point(451, 286)
        Me.txtJyuminzei11.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei11.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei11.Name = "txtJyuminzei11"
        Me.txtJyuminzei11.ReadOnly = True
        Me.txtJyuminzei11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei11.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei11.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei11.TabIndex = 24
        Me.txtJyuminzei11.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei11.Value = Nothing
        '
        'lblJyuminzei10
        '
        appearance40.TextVAlignAsString = "Middle"
        Me.lblJyuminzei10.Appearance = appearance40
        Me.lblJyuminzei10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei10.JustifyFull = True
        Me.lblJyuminzei10.Location = New System.Drawing.Point(392, 267)
        Me.lblJyuminzei10.Name = "lblJyuminzei10"
        Me.lblJyuminzei10.Size = New System.Drawing.Size(32, 15)
        Me.lblJyuminzei10.TabIndex = 1719
        Me.lblJyuminzei10.Text = "10月"
        '
        'txtJyuminzei10
        '
        Me.txtJyuminzei10.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei10.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei10.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei10.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei10.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei10.Location = New System.Drawing.Point(364, 286)
        Me.txtJyuminzei10.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei10.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei10.Name = "txtJyuminzei10"
        Me.txtJyuminzei10.ReadOnly = True
        Me.txtJyuminzei10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei10.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei10.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei10.TabIndex = 23
        Me.txtJyuminzei10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei10.Value = Nothing
        '
        'lblJyuminzei9
        '
        appearance41.TextVAlignAsString = "Middle"
        Me.lblJyuminzei9.Appearance = appearance41
        Me.lblJyuminzei9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei9.JustifyFull = True
        Me.lblJyuminzei9.Location = New System.Drawing.Point(309, 267)
        Me.lblJyuminzei9.Name = "lblJyuminzei9"
        Me.lblJyuminzei9.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei9.TabIndex = 1717
        Me.lblJyuminzei9.Text = "9月"
        '
        'txtJyuminzei9
        '
        Me.txtJyuminzei9.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei9.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei9.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei9.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei9.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei9.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei9.Location = New System.Drawing.Point(277, 286)
        Me.txtJyuminzei9.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei9.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei9.Name = "txtJyuminzei9"
        Me.txtJyuminzei9.ReadOnly = True
        Me.txtJyuminzei9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei9.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei9.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei9.TabIndex = 22
        Me.txtJyuminzei9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei9.Value = Nothing
        '
        'lblJyuminzei8
        '
        appearance42.TextVAlignAsString = "Middle"
        Me.lblJyuminzei8.Appearance = appearance42
        Me.lblJyuminzei8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei8.JustifyFull = True
        Me.lblJyuminzei8.Location = New System.Drawing.Point(222, 267)
        Me.lblJyuminzei8.Name = "lblJyuminzei8"
        Me.lblJyuminzei8.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei8.TabIndex = 1715
        Me.lblJyuminzei8.Text = "8月"
        '
        'txtJyuminzei8
        '
        Me.txtJyuminzei8.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei8.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei8.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei8.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei8.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei8.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei8.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei8.Location = New System.Drawing.Point(190, 286)
        Me.txtJyuminzei8.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei8.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei8.Name = "txtJyuminzei8"
        Me.txtJyuminzei8.ReadOnly = True
        Me.txtJyuminzei8.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei8.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei8.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei8.TabIndex = 21
        Me.txtJyuminzei8.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei8.Value = Nothing
        '
        'lblJyuminzei5
        '
        appearance43.TextVAlignAsString = "Middle"
        Me.lblJyuminzei5.Appearance = appearance43
        Me.lblJyuminzei5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei5.JustifyFull = True
        Me.lblJyuminzei5.Location = New System.Drawing.Point(396, 220)
        Me.lblJyuminzei5.Name = "lblJyuminzei5"
        Me.lblJyuminzei5.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei5.TabIndex = 1713
        Me.lblJyuminzei5.Text = "5月"
        '
        'txtJyuminzei5
        '
        Me.txtJyuminzei5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei5.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei5.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei5.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei5.Location = New System.Drawing.Point(364, 239)
        Me.txtJyuminzei5.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei5.Name = "txtJyuminzei5"
        Me.txtJyuminzei5.ReadOnly = True
        Me.txtJyuminzei5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei5.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei5.TabIndex = 18
        Me.txtJyuminzei5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei5.Value = Nothing
        '
        'lblJyuminzei4
        '
        appearance44.TextVAlignAsString = "Middle"
        Me.lblJyuminzei4.Appearance = appearance44
        Me.lblJyuminzei4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei4.JustifyFull = True
        Me.lblJyuminzei4.Location = New System.Drawing.Point(309, 220)
        Me.lblJyuminzei4.Name = "lblJyuminzei4"
        Me.lblJyuminzei4.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei4.TabIndex = 1711
        Me.lblJyuminzei4.Text = "4月"
        '
        'txtJyuminzei4
        '
        Me.txtJyuminzei4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei4.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei4.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei4.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei4.Location = New System.Drawing.Point(277, 239)
        Me.txtJyuminzei4.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei4.Name = "txtJyuminzei4"
        Me.txtJyuminzei4.ReadOnly = True
        Me.txtJyuminzei4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei4.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei4.TabIndex = 17
        Me.txtJyuminzei4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei4.Value = Nothing
        '
        'lblJyuminzei3
        '
        appearance45.TextVAlignAsString = "Middle"
        Me.lblJyuminzei3.Appearance = appearance45
        Me.lblJyuminzei3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei3.JustifyFull = True
        Me.lblJyuminzei3.Location = New System.Drawing.Point(222, 220)
        Me.lblJyuminzei3.Name = "lblJyuminzei3"
        Me.lblJyuminzei3.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei3.TabIndex = 1709
        Me.lblJyuminzei3.Text = "3月"
        '
        'txtJyuminzei3
        '
        Me.txtJyuminzei3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei3.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei3.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei3.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei3.Location = New System.Drawing.Point(190, 239)
        Me.txtJyuminzei3.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei3.Name = "txtJyuminzei3"
        Me.txtJyuminzei3.ReadOnly = True
        Me.txtJyuminzei3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei3.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei3.TabIndex = 16
        Me.txtJyuminzei3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei3.Value = Nothing
        '
        'lblJyuminzei2
        '
        appearance46.TextVAlignAsString = "Middle"
        Me.lblJyuminzei2.Appearance = appearance46
        Me.lblJyuminzei2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzei2.JustifyFull = True
        Me.lblJyuminzei2.Location = New System.Drawing.Point(135, 220)
        Me.lblJyuminzei2.Name = "lblJyuminzei2"
        Me.lblJyuminzei2.Size = New System.Drawing.Size(24, 15)
        Me.lblJyuminzei2.TabIndex = 1707
        Me.lblJyuminzei2.Text = "2月"
        '
        'txtJyuminzei2
        '
        Me.txtJyuminzei2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJyuminzei2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei2.ClearAction = GrapeCity.Win.Input.ClearAction.SetToDbNull
        Me.txtJyuminzei2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzei2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtJyuminzei2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJyuminzei2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtJyuminzei2.Location = New System.Drawing.Point(103, 239)
        Me.txtJyuminzei2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtJyuminzei2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJyuminzei2.Name = "txtJyuminzei2"
        Me.txtJyuminzei2.ReadOnly = True
        Me.txtJyuminzei2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzei2.Size = New System.Drawing.Size(88, 24)
        Me.txtJyuminzei2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzei2.TabIndex = 15
        Me.txtJyuminzei2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJyuminzei2.Value = Nothing
        '
        'lblColon5
        '
        appearance47.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = appearance47
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(135, 15)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(12, 24)
        Me.lblColon5.TabIndex = 1673
        Me.lblColon5.Text = "："
        '
        'lblJyuminzeiChoshuKbn
        '
        appearance48.TextVAlignAsString = "Middle"
        Me.lblJyuminzeiChoshuKbn.Appearance = appearance48
        Me.lblJyuminzeiChoshuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJyuminzeiChoshuKbn.JustifyFull = True
        Me.lblJyuminzeiChoshuKbn.Location = New System.Drawing.Point(16, 15)
        Me.lblJyuminzeiChoshuKbn.Name = "lblJyuminzeiChoshuKbn"
        Me.lblJyuminzeiChoshuKbn.Size = New System.Drawing.Size(115, 24)
        Me.lblJyuminzeiChoshuKbn.TabIndex = 1672
        Me.lblJyuminzeiChoshuKbn.Text = "徴収区分"
        '
        'txtJyuminzeiKojinCode
        '
        Me.txtJyuminzeiKojinCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtJyuminzeiKojinCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJyuminzeiKojinCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtJyuminzeiKojinCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJyuminzeiKojinCode.Format = "Aa9"
        Me.txtJyuminzeiKojinCode.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtJyuminzeiKojinCode.Location = New System.Drawing.Point(588, 61)
        Me.txtJyuminzeiKojinCode.MaxLength = 11
        Me.txtJyuminzeiKojinCode.Name = "txtJyuminzeiKojinCode"
        Me.txtJyuminzeiKojinCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJyuminzeiKojinCode.Size = New System.Drawing.Size(160, 24)
        Me.txtJyuminzeiKojinCode.TabIndex = 9
        Me.txtJyuminzeiKojinCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKozaCode1
        '
        appearance49.TextVAlignAsString = "Middle"
        Me.lblKozaCode1.Appearance = appearance49
        Me.lblKozaCode1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKozaCode1.JustifyFull = True
        Me.lblKozaCode1.Location = New System.Drawing.Point(453, 61)
        Me.lblKozaCode1.Name = "lblKozaCode1"
        Me.lblKozaCode1.Size = New System.Drawing.Size(115, 24)
        Me.lblKozaCode1.TabIndex = 1663
        Me.lblKozaCode1.Text = "宛名番号"
        '
        'lblColon4
        '
        appearance50.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = appearance50
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(572, 61)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(12, 24)
        Me.lblColon4.TabIndex = 1660
        Me.lblColon4.Text = "："
        '
        'lblColon2
        '
        appearance51.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = appearance51
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(113, 88)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1712
        Me.lblColon2.Text = "："
        '
        'lblZeigakuhyoKbn
        '
        appearance52.TextVAlignAsString = "Middle"
        Me.lblZeigakuhyoKbn.Appearance = appearance52
        Me.lblZeigakuhyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblZeigakuhyoKbn.JustifyFull = True
        Me.lblZeigakuhyoKbn.Location = New System.Drawing.Point(33, 88)
        Me.lblZeigakuhyoKbn.Name = "lblZeigakuhyoKbn"
        Me.lblZeigakuhyoKbn.Size = New System.Drawing.Size(67, 24)
        Me.lblZeigakuhyoKbn.TabIndex = 1711
        Me.lblZeigakuhyoKbn.Text = "税額表"
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.Horizontal
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Middle, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 0
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        appearance53.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = appearance53
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(113, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1708
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        appearance54.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = appearance54
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(33, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1707
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        appearance55.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = appearance55
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(55, 24)
        Me.lblMainTitle.TabIndex = 1706
        Me.lblMainTitle.Text = "税情報"
        '
        'cboZeigakuhyoKbn
        '
        Me.cboZeigakuhyoKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboZeigakuhyoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboZeigakuhyoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboZeigakuhyoKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboZeigakuhyoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "甲欄", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "乙欄", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "税額計算をしない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboZeigakuhyoKbn.Location = New System.Drawing.Point(128, 88)
        Me.cboZeigakuhyoKbn.Name = "cboZeigakuhyoKbn"
        Me.cboZeigakuhyoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboZeigakuhyoKbn.Size = New System.Drawing.Size(168, 24)
        Me.cboZeigakuhyoKbn.TabIndex = 4
        Me.cboZeigakuhyoKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboZeigakuhyoKbn.Value = ""
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = appearance2
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 1
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        '
        'optShainSentaku3
        '
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 3
        Me.optShainSentaku3.Text = STR_SHAINTAISYOKU
        '
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 2
        Me.optShainSentaku2.Text = STR_SHAINZAISYOKU
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 1
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = STR_SHAINALL
        '
        'lblShainName
        '
        appearance56.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = appearance56
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1720
        '
        'lblBukaName
        '
        appearance57.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = appearance57
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1719
        '
        'pnlKisetsuHiyatoiKbn
        '
        Me.pnlKisetsuHiyatoiKbn.Controls.Add(Me.cboKisetsuHiyatoiKbn)
        Me.pnlKisetsuHiyatoiKbn.Controls.Add(Me.lblKisetsuHiyatoiKbnColon)
        Me.pnlKisetsuHiyatoiKbn.Controls.Add(Me.lblKisetsuHiyatoiKbn)
        Me.pnlKisetsuHiyatoiKbn.Location = New System.Drawing.Point(312, 84)
        Me.pnlKisetsuHiyatoiKbn.Name = "pnlKisetsuHiyatoiKbn"
        Me.pnlKisetsuHiyatoiKbn.Size = New System.Drawing.Size(292, 32)
        Me.pnlKisetsuHiyatoiKbn.TabIndex = 5
        '
        'cboKisetsuHiyatoiKbn
        '
        Me.cboKisetsuHiyatoiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKisetsuHiyatoiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKisetsuHiyatoiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKisetsuHiyatoiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKisetsuHiyatoiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "正社員", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "季節日雇社員", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKisetsuHiyatoiKbn.Location = New System.Drawing.Point(103, 4)
        Me.cboKisetsuHiyatoiKbn.Name = "cboKisetsuHiyatoiKbn"
        Me.cboKisetsuHiyatoiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKisetsuHiyatoiKbn.Size = New System.Drawing.Size(168, 24)
        Me.cboKisetsuHiyatoiKbn.TabIndex = 5
        Me.cboKisetsuHiyatoiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKisetsuHiyatoiKbn.Value = ""
        '
        'lblKisetsuHiyatoiKbnColon
        '
        appearance58.TextVAlignAsString = "Middle"
        Me.lblKisetsuHiyatoiKbnColon.Appearance = appearance58
        Me.lblKisetsuHiyatoiKbnColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKisetsuHiyatoiKbnColon.JustifyFull = True
        Me.lblKisetsuHiyatoiKbnColon.Location = New System.Drawing.Point(88, 4)
        Me.lblKisetsuHiyatoiKbnColon.Name = "lblKisetsuHiyatoiKbnColon"
        Me.lblKisetsuHiyatoiKbnColon.Size = New System.Drawing.Size(16, 24)
        Me.lblKisetsuHiyatoiKbnColon.TabIndex = 1715
        Me.lblKisetsuHiyatoiKbnColon.Text = "："
        '
        'lblKisetsuHiyatoiKbn
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblKisetsuHiyatoiKbn.Appearance = appearance1
        Me.lblKisetsuHiyatoiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKisetsuHiyatoiKbn.Location = New System.Drawing.Point(4, 4)
        Me.lblKisetsuHiyatoiKbn.Name = "lblKisetsuHiyatoiKbn"
        Me.lblKisetsuHiyatoiKbn.Size = New System.Drawing.Size(87, 24)
        Me.lblKisetsuHiyatoiKbn.TabIndex = 1714
        Me.lblKisetsuHiyatoiKbn.Text = "季節日雇区分"
        '
        'frmNkyShainZeiInfo
        '
        Me.Controls.Add(Me.pnlKisetsuHiyatoiKbn)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.cboZeigakuhyoKbn)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblZeigakuhyoKbn)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.gpbFurikomi1)
        Me.Name = "frmNkyShainZeiInfo"
        Me.Controls.SetChildIndex(Me.gpbFurikomi1, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblZeigakuhyoKbn, 0)
        Me.Controls.SetChildIndex(Me.lblColon2, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.cboZeigakuhyoKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.pnlKisetsuHiyatoiKbn, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.txtShichosonName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFurikomi1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFurikomi1.ResumeLayout(False)
        CType(Me.chkShichosonCodeChangeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTenkyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTenkyo.ResumeLayout(False)
        CType(Me.cboToneYokunenKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiKojinCodeAfter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShichosonCodeAfter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShichosonNameAfter6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJusho2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJusho1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbJyuminzeiChoshuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJyuminzeiChoshuKbn.ResumeLayout(False)
        CType(Me.txtShichosonCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYokuCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYoku5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYoku4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYoku3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYoku2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiYoku1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzei2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJyuminzeiKojinCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZeigakuhyoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        Me.pnlKisetsuHiyatoiKbn.ResumeLayout(False)
        CType(Me.cboKisetsuHiyatoiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

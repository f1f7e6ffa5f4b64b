Partial Class frmNkyPrintStyleEntryKyuyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblYuukyuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbMeisaiOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.chkOneOnOne = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkKojinComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkYakushokuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkCount = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkTanka = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkKinshu = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkKeisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.chkBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.lblOutputKoumoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShoyoShikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboMeisaiType = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboShiharaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtComment2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.lblComment2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblComment1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisaiType = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtComment1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.gpbItilanhyoOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboChinginTanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblColon15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblListOutputStyle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optCountRow1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optCountRow2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblCountRow = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optChinginPage1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optChinginPage2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblChinginPage = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optChinginOutput1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optChinginOutput2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblChinginOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbListLayoutStyle = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optListOutputStyle2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optListOutputStyle1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblChinginTanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbFBFormat = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optZengin0A1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optZengin0A2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lbl0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optZengin0D0A1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optZengin0D0A2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lbl0D0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbJuminzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optChigin0A1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optChigin0A2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblJukizei0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optChigin0D0A1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optChigin0D0A2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblJukizei0D0A = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbMeisaiOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbMeisaiOutput.SuspendLayout()
        CType(Me.chkOneOnOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKojinComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkYakushokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKinshu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKeisho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBukaName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoShikyukai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMeisaiType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShiharaishaName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbItilanhyoOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbItilanhyoOutput.SuspendLayout()
        CType(Me.cboChinginTanni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox5.SuspendLayout()
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox4.SuspendLayout()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox3.SuspendLayout()
        CType(Me.gpbListLayoutStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbListLayoutStyle.SuspendLayout()
        CType(Me.gpbFBFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFBFormat.SuspendLayout()
        CType(Me.JalnorexGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox7.SuspendLayout()
        CType(Me.JalnorexGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox8.SuspendLayout()
        CType(Me.gpbJuminzei, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJuminzei.SuspendLayout()
        CType(Me.JalnorexGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox6.SuspendLayout()
        CType(Me.JalnorexGroupBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 22
        '
        'lblYuukyuInfo
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblYuukyuInfo.Appearance = appearance1
        Me.lblYuukyuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYuukyuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblYuukyuInfo.Name = "lblYuukyuInfo"
        Me.lblYuukyuInfo.Size = New System.Drawing.Size(88, 24)
        Me.lblYuukyuInfo.TabIndex = 100
        Me.lblYuukyuInfo.Text = "給与賞与関連"
        '
        'gpbMeisaiOutput
        '
        Me.gpbMeisaiOutput.Controls.Add(Me.chkOneOnOne)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkKojinComment)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkYakushokuName)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkCount)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkTanka)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkKinshu)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkKeisho)
        Me.gpbMeisaiOutput.Controls.Add(Me.chkBukaName)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblOutputKoumoku)
        Me.gpbMeisaiOutput.Controls.Add(Me.cboShoyoShikyukai)
        Me.gpbMeisaiOutput.Controls.Add(Me.JalnorexLabel1)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblShoyoShikyukai)
        Me.gpbMeisaiOutput.Controls.Add(Me.cboMeisaiType)
        Me.gpbMeisaiOutput.Controls.Add(Me.cboShiharaishaName)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblColon16)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblShiharaishaName)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblColon6)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblColon5)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblColon1)
        Me.gpbMeisaiOutput.Controls.Add(Me.txtComment2)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblComment2)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblComment1)
        Me.gpbMeisaiOutput.Controls.Add(Me.lblMeisaiType)
        Me.gpbMeisaiOutput.Controls.Add(Me.txtComment1)
        Me.gpbMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbMeisaiOutput.HeaderAppearance = appearance2
        Me.gpbMeisaiOutput.Location = New System.Drawing.Point(16, 48)
        Me.gpbMeisaiOutput.Name = "gpbMeisaiOutput"
        Me.gpbMeisaiOutput.Size = New System.Drawing.Size(408, 464)
        Me.gpbMeisaiOutput.TabIndex = 1
        Me.gpbMeisaiOutput.Text = "明細出力様式"
        '
        'chkOneOnOne
        '
        appearance3.FontData.Name = "ＭＳ ゴシック"
        appearance3.FontData.SizeInPoints = 11.0!
        appearance3.TextVAlignAsString = "Middle"
        Me.chkOneOnOne.Appearance = appearance3
        Me.chkOneOnOne.Location = New System.Drawing.Point(163, 59)
        Me.chkOneOnOne.Name = "chkOneOnOne"
        Me.chkOneOnOne.Size = New System.Drawing.Size(115, 20)
        Me.chkOneOnOne.TabIndex = 3
        Me.chkOneOnOne.Text = "１枚に１人分"
        '
        'chkKojinComment
        '
        appearance4.FontData.Name = "ＭＳ ゴシック"
        appearance4.FontData.SizeInPoints = 11.0!
        appearance4.TextVAlignAsString = "Middle"
        Me.chkKojinComment.Appearance = appearance4
        Me.chkKojinComment.Location = New System.Drawing.Point(23, 59)
        Me.chkKojinComment.Name = "chkKojinComment"
        Me.chkKojinComment.Size = New System.Drawing.Size(132, 20)
        Me.chkKojinComment.TabIndex = 2
        Me.chkKojinComment.Text = "個人コメント付"
        '
        'chkYakushokuName
        '
        appearance5.FontData.Name = "ＭＳ ゴシック"
        appearance5.FontData.SizeInPoints = 11.0!
        appearance5.TextVAlignAsString = "Middle"
        Me.chkYakushokuName.Appearance = appearance5
        Me.chkYakushokuName.Location = New System.Drawing.Point(23, 201)
        Me.chkYakushokuName.Name = "chkYakushokuName"
        Me.chkYakushokuName.Size = New System.Drawing.Size(75, 20)
        Me.chkYakushokuName.TabIndex = 7
        Me.chkYakushokuName.Text = "役職名"
        '
        'chkCount
        '
        appearance6.FontData.Name = "ＭＳ ゴシック"
        appearance6.FontData.SizeInPoints = 11.0!
        appearance6.TextVAlignAsString = "Middle"
        Me.chkCount.Appearance = appearance6
        Me.chkCount.Location = New System.Drawing.Point(310, 201)
        Me.chkCount.Name = "chkCount"
        Me.chkCount.Size = New System.Drawing.Size(75, 20)
        Me.chkCount.TabIndex = 11
        Me.chkCount.Text = "累計額"
        '
        'chkTanka
        '
        appearance7.FontData.Name = "ＭＳ ゴシック"
        appearance7.FontData.SizeInPoints = 11.0!
        appearance7.TextVAlignAsString = "Middle"
        Me.chkTanka.Appearance = appearance7
        Me.chkTanka.Location = New System.Drawing.Point(248, 201)
        Me.chkTanka.Name = "chkTanka"
        Me.chkTanka.Size = New System.Drawing.Size(62, 20)
        Me.chkTanka.TabIndex = 10
        Me.chkTanka.Text = "単価"
        '
        'chkKinshu
        '
        appearance8.FontData.Name = "ＭＳ ゴシック"
        appearance8.FontData.SizeInPoints = 11.0!
        appearance8.TextVAlignAsString = "Middle"
        Me.chkKinshu.Appearance = appearance8
        Me.chkKinshu.Location = New System.Drawing.Point(173, 201)
        Me.chkKinshu.Name = "chkKinshu"
        Me.chkKinshu.Size = New System.Drawing.Size(75, 20)
        Me.chkKinshu.TabIndex = 9
        Me.chkKinshu.Text = "金種表"
        '
        'chkKeisho
        '
        appearance9.FontData.Name = "ＭＳ ゴシック"
        appearance9.FontData.SizeInPoints = 11.0!
        appearance9.TextVAlignAsString = "Middle"
        Me.chkKeisho.Appearance = appearance9
        Me.chkKeisho.Location = New System.Drawing.Point(286, 59)
        Me.chkKeisho.Name = "chkKeisho"
        Me.chkKeisho.Size = New System.Drawing.Size(78, 20)
        Me.chkKeisho.TabIndex = 4
        Me.chkKeisho.Text = "敬称付"
        '
        'chkBukaName
        '
        appearance10.FontData.Name = "ＭＳ ゴシック"
        appearance10.FontData.SizeInPoints = 11.0!
        appearance10.TextVAlignAsString = "Middle"
        Me.chkBukaName.Appearance = appearance10
        Me.chkBukaName.Location = New System.Drawing.Point(98, 201)
        Me.chkBukaName.Name = "chkBukaName"
        Me.chkBukaName.Size = New System.Drawing.Size(75, 20)
        Me.chkBukaName.TabIndex = 8
        Me.chkBukaName.Text = "部課名"
        '
        'lblOutputKoumoku
        '
        appearance11.TextVAlignAsString = "Middle"
        Me.lblOutputKoumoku.Appearance = appearance11
        Me.lblOutputKoumoku.JustifyFull = True
        Me.lblOutputKoumoku.Location = New System.Drawing.Point(16, 165)
        Me.lblOutputKoumoku.Name = "lblOutputKoumoku"
        Me.lblOutputKoumoku.Size = New System.Drawing.Size(344, 24)
        Me.lblOutputKoumoku.TabIndex = 1477
        Me.lblOutputKoumoku.Text = "※出力する項目にチェックを入れてください。"
        '
        'cboShoyoShikyukai
        '
        Me.cboShoyoShikyukai.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShoyoShikyukai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShoyoShikyukai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.cboShoyoShikyukai.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "する", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "しない", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "支給名称のみ出力", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShoyoShikyukai.Location = New System.Drawing.Point(176, 93)
        Me.cboShoyoShikyukai.MaxDropDownItems = 5
        Me.cboShoyoShikyukai.Name = "cboShoyoShikyukai"
        Me.cboShoyoShikyukai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.ShiftEnter})
        Me.cboShoyoShikyukai.Size = New System.Drawing.Size(184, 24)
        Me.cboShoyoShikyukai.TabIndex = 5
        Me.cboShoyoShikyukai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShoyoShikyukai.Value = ""
        '
        'JalnorexLabel1
        '
        appearance12.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = appearance12
        Me.JalnorexLabel1.Location = New System.Drawing.Point(160, 93)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(8, 24)
        Me.JalnorexLabel1.TabIndex = 1476
        Me.JalnorexLabel1.Text = "："
        '
        'lblShoyoShikyukai
        '
        appearance13.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyukai.Appearance = appearance13
        Me.lblShoyoShikyukai.JustifyFull = True
        Me.lblShoyoShikyukai.Location = New System.Drawing.Point(16, 93)
        Me.lblShoyoShikyukai.Name = "lblShoyoShikyukai"
        Me.lblShoyoShikyukai.Size = New System.Drawing.Size(138, 24)
        Me.lblShoyoShikyukai.TabIndex = 1475
        Me.lblShoyoShikyukai.Text = "賞与支給回・名称の出力"
        '
        'cboMeisaiType
        '
        Me.cboMeisaiType.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboMeisaiType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMeisaiType.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.cboMeisaiType.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "タイプＡ（控無）", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "タイプＡ", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "タイプＢ", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboMeisaiType.Location = New System.Drawing.Point(176, 24)
        Me.cboMeisaiType.Name = "cboMeisaiType"
        Me.cboMeisaiType.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.ShiftEnter})
        Me.cboMeisaiType.Size = New System.Drawing.Size(184, 24)
        Me.cboMeisaiType.TabIndex = 1
        Me.cboMeisaiType.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboMeisaiType.Value = ""
        '
        'cboShiharaishaName
        '
        Me.cboShiharaishaName.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboShiharaishaName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShiharaishaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.cboShiharaishaName.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "顧問先名", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "屋号・雅号", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "納税者名", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "屋号＋納税者名", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboShiharaishaName.Location = New System.Drawing.Point(176, 129)
        Me.cboShiharaishaName.MaxDropDownItems = 6
        Me.cboShiharaishaName.Name = "cboShiharaishaName"
        Me.cboShiharaishaName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.ShiftEnter})
        Me.cboShiharaishaName.Size = New System.Drawing.Size(184, 24)
        Me.cboShiharaishaName.TabIndex = 6
        Me.cboShiharaishaName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShiharaishaName.Value = ""
        '
        'lblColon16
        '
        appearance14.TextVAlignAsString = "Middle"
        Me.lblColon16.Appearance = appearance14
        Me.lblColon16.Location = New System.Drawing.Point(160, 129)
        Me.lblColon16.Name = "lblColon16"
        Me.lblColon16.Size = New System.Drawing.Size(8, 24)
        Me.lblColon16.TabIndex = 1472
        Me.lblColon16.Text = "："
        '
        'lblShiharaishaName
        '
        appearance15.TextVAlignAsString = "Middle"
        Me.lblShiharaishaName.Appearance = appearance15
        Me.lblShiharaishaName.JustifyFull = True
        Me.lblShiharaishaName.Location = New System.Drawing.Point(16, 129)
        Me.lblShiharaishaName.Name = "lblShiharaishaName"
        Me.lblShiharaishaName.Size = New System.Drawing.Size(136, 24)
        Me.lblShiharaishaName.TabIndex = 1471
        Me.lblShiharaishaName.Text = "支払者名称"
        '
        'lblColon6
        '
        appearance16.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = appearance16
        Me.lblColon6.Location = New System.Drawing.Point(160, 344)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(8, 24)
        Me.lblColon6.TabIndex = 1470
        Me.lblColon6.Text = "："
        '
        'lblColon5
        '
        appearance17.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = appearance17
        Me.lblColon5.Location = New System.Drawing.Point(160, 232)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(8, 24)
        Me.lblColon5.TabIndex = 1469
        Me.lblColon5.Text = "："
        '
        'lblColon1
        '
        appearance18.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = appearance18
        Me.lblColon1.Location = New System.Drawing.Point(160, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(8, 24)
        Me.lblColon1.TabIndex = 1465
        Me.lblColon1.Text = "："
        '
        'txtComment2
        '
        Me.txtComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment2.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Phrase
        Me.txtComment2.IsScaleChanging = False
        Me.txtComment2.Location = New System.Drawing.Point(16, 368)
        Me.txtComment2.MaxLength = 50
        Me.txtComment2.MaxRow = 5
        Me.txtComment2.Name = "txtComment2"
        Me.txtComment2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtComment2.Size = New System.Drawing.Size(354, 88)
        Me.txtComment2.TabIndex = 13
        Me.txtComment2.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Exclamation, 5000, False)
        '
        'lblComment2
        '
        appearance19.TextVAlignAsString = "Middle"
        Me.lblComment2.Appearance = appearance19
        Me.lblComment2.JustifyFull = True
        Me.lblComment2.Location = New System.Drawing.Point(16, 344)
        Me.lblComment2.Name = "lblComment2"
        Me.lblComment2.Size = New System.Drawing.Size(136, 24)
        Me.lblComment2.TabIndex = 1464
        Me.lblComment2.Text = "賞与明細タイプＢコメント"
        '
        'lblComment1
        '
        appearance20.TextVAlignAsString = "Middle"
        Me.lblComment1.Appearance = appearance20
        Me.lblComment1.JustifyFull = True
        Me.lblComment1.Location = New System.Drawing.Point(16, 232)
        Me.lblComment1.Name = "lblComment1"
        Me.lblComment1.Size = New System.Drawing.Size(136, 24)
        Me.lblComment1.TabIndex = 1463
        Me.lblComment1.Text = "給与明細タイプＢコメント"
        '
        'lblMeisaiType
        '
        appearance21.TextVAlignAsString = "Middle"
        Me.lblMeisaiType.Appearance = appearance21
        Me.lblMeisaiType.JustifyFull = True
        Me.lblMeisaiType.Location = New System.Drawing.Point(16, 24)
        Me.lblMeisaiType.Name = "lblMeisaiType"
        Me.lblMeisaiType.Size = New System.Drawing.Size(136, 24)
        Me.lblMeisaiType.TabIndex = 1457
        Me.lblMeisaiType.Text = "明細タイプ"
        '
        'txtComment1
        '
        Me.txtComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComment1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtComment1.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.Phrase
        Me.txtComment1.IsScaleChanging = False
        Me.txtComment1.Location = New System.Drawing.Point(16, 256)
        Me.txtComment1.MaxLength = 50
        Me.txtComment1.MaxRow = 5
        Me.txtComment1.Name = "txtComment1"
        Me.txtComment1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtComment1.Size = New System.Drawing.Size(354, 88)
        Me.txtComment1.TabIndex = 12
        Me.txtComment1.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Exclamation, 5000, False)
        '
        'gpbItilanhyoOutput
        '
        Me.gpbItilanhyoOutput.Controls.Add(Me.cboChinginTanni)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblColon15)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblListOutputStyle)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblColon10)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblColon9)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblColon8)
        Me.gpbItilanhyoOutput.Controls.Add(Me.JalnorexGroupBox5)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblCountRow)
        Me.gpbItilanhyoOutput.Controls.Add(Me.JalnorexGroupBox4)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblChinginPage)
        Me.gpbItilanhyoOutput.Controls.Add(Me.JalnorexGroupBox3)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblChinginOutput)
        Me.gpbItilanhyoOutput.Controls.Add(Me.gpbListLayoutStyle)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblChinginTanni)
        Me.gpbItilanhyoOutput.Controls.Add(Me.lblColon7)
        Me.gpbItilanhyoOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance22.ForeColor = System.Drawing.Color.Blue
        Me.gpbItilanhyoOutput.HeaderAppearance = appearance22
        Me.gpbItilanhyoOutput.Location = New System.Drawing.Point(432, 48)
        Me.gpbItilanhyoOutput.Name = "gpbItilanhyoOutput"
        Me.gpbItilanhyoOutput.Size = New System.Drawing.Size(416, 272)
        Me.gpbItilanhyoOutput.TabIndex = 2
        Me.gpbItilanhyoOutput.Text = "一覧表出力様式"
        '
        'cboChinginTanni
        '
        Me.cboChinginTanni.ControlEffect = GrapeCity.Win.Input.ControlEffect.XP
        Me.cboChinginTanni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboChinginTanni.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboChinginTanni.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "なし", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "事業所", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "部課", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "雇用区分", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, CType(Nothing, Object), "雇用区分･部課", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboChinginTanni.Location = New System.Drawing.Point(224, 88)
        Me.cboChinginTanni.MaxDropDownItems = 12
        Me.cboChinginTanni.Name = "cboChinginTanni"
        Me.cboChinginTanni.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.ShiftEnter})
        Me.cboChinginTanni.Size = New System.Drawing.Size(184, 24)
        Me.cboChinginTanni.TabIndex = 2
        Me.cboChinginTanni.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboChinginTanni.Value = ""
        '
        'lblColon15
        '
        appearance23.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = appearance23
        Me.lblColon15.Location = New System.Drawing.Point(200, 24)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(8, 24)
        Me.lblColon15.TabIndex = 1476
        Me.lblColon15.Text = "："
        '
        'lblListOutputStyle
        '
        appearance24.TextVAlignAsString = "Middle"
        Me.lblListOutputStyle.Appearance = appearance24
        Me.lblListOutputStyle.JustifyFull = True
        Me.lblListOutputStyle.Location = New System.Drawing.Point(24, 24)
        Me.lblListOutputStyle.Name = "lblListOutputStyle"
        Me.lblListOutputStyle.Size = New System.Drawing.Size(168, 24)
        Me.lblListOutputStyle.TabIndex = 1475
        Me.lblListOutputStyle.Text = "給与一覧表・賃金台帳様式"
        '
        'lblColon10
        '
        appearance25.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = appearance25
        Me.lblColon10.Location = New System.Drawing.Point(200, 184)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(8, 24)
        Me.lblColon10.TabIndex = 1474
        Me.lblColon10.Text = "："
        '
        'lblColon9
        '
        appearance26.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = appearance26
        Me.lblColon9.Location = New System.Drawing.Point(200, 152)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(8, 24)
        Me.lblColon9.TabIndex = 1473
        Me.lblColon9.Text = "："
        '
        'lblColon8
        '
        appearance27.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = appearance27
        Me.lblColon8.Location = New System.Drawing.Point(200, 120)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(8, 24)
        Me.lblColon8.TabIndex = 1472
        Me.lblColon8.Text = "："
        '
        'JalnorexGroupBox5
        '
        Me.JalnorexGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox5.Controls.Add(Me.optCountRow1)
        Me.JalnorexGroupBox5.Controls.Add(Me.optCountRow2)
        Me.JalnorexGroupBox5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance28.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox5.HeaderAppearance = appearance28
        Me.JalnorexGroupBox5.Location = New System.Drawing.Point(216, 176)
        Me.JalnorexGroupBox5.Name = "JalnorexGroupBox5"
        Me.JalnorexGroupBox5.Size = New System.Drawing.Size(152, 36)
        Me.JalnorexGroupBox5.TabIndex = 5
        '
        'optCountRow1
        '
        Me.optCountRow1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optCountRow1.Location = New System.Drawing.Point(12, 8)
        Me.optCountRow1.Name = "optCountRow1"
        Me.optCountRow1.Size = New System.Drawing.Size(60, 24)
        Me.optCountRow1.TabIndex = 17
        Me.optCountRow1.Text = "する"
        '
        'optCountRow2
        '
        Me.optCountRow2.Checked = True
        Me.optCountRow2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optCountRow2.Location = New System.Drawing.Point(76, 8)
        Me.optCountRow2.Name = "optCountRow2"
        Me.optCountRow2.Size = New System.Drawing.Size(72, 24)
        Me.optCountRow2.TabIndex = 17
        Me.optCountRow2.TabStop = True
        Me.optCountRow2.Text = "しない"
        '
        'lblCountRow
        '
        appearance29.TextVAlignAsString = "Middle"
        Me.lblCountRow.Appearance = appearance29
        Me.lblCountRow.JustifyFull = True
        Me.lblCountRow.Location = New System.Drawing.Point(24, 184)
        Me.lblCountRow.Name = "lblCountRow"
        Me.lblCountRow.Size = New System.Drawing.Size(168, 24)
        Me.lblCountRow.TabIndex = 1454
        Me.lblCountRow.Text = "合計行の網掛け"
        '
        'JalnorexGroupBox4
        '
        Me.JalnorexGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox4.Controls.Add(Me.optChinginPage1)
        Me.JalnorexGroupBox4.Controls.Add(Me.optChinginPage2)
        Me.JalnorexGroupBox4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance30.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox4.HeaderAppearance = appearance30
        Me.JalnorexGroupBox4.Location = New System.Drawing.Point(216, 144)
        Me.JalnorexGroupBox4.Name = "JalnorexGroupBox4"
        Me.JalnorexGroupBox4.Size = New System.Drawing.Size(152, 36)
        Me.JalnorexGroupBox4.TabIndex = 4
        '
        'optChinginPage1
        '
        Me.optChinginPage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChinginPage1.Location = New System.Drawing.Point(12, 8)
        Me.optChinginPage1.Name = "optChinginPage1"
        Me.optChinginPage1.Size = New System.Drawing.Size(60, 24)
        Me.optChinginPage1.TabIndex = 16
        Me.optChinginPage1.Text = "する"
        '
        'optChinginPage2
        '
        Me.optChinginPage2.Checked = True
        Me.optChinginPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChinginPage2.Location = New System.Drawing.Point(76, 8)
        Me.optChinginPage2.Name = "optChinginPage2"
        Me.optChinginPage2.Size = New System.Drawing.Size(72, 24)
        Me.optChinginPage2.TabIndex = 16
        Me.optChinginPage2.TabStop = True
        Me.optChinginPage2.Text = "しない"
        '
        'lblChinginPage
        '
        appearance31.TextVAlignAsString = "Middle"
        Me.lblChinginPage.Appearance = appearance31
        Me.lblChinginPage.JustifyFull = True
        Me.lblChinginPage.Location = New System.Drawing.Point(24, 152)
        Me.lblChinginPage.Name = "lblChinginPage"
        Me.lblChinginPage.Size = New System.Drawing.Size(168, 24)
        Me.lblChinginPage.TabIndex = 1452
        Me.lblChinginPage.Text = "集計単位で改ページ"
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox3.Controls.Add(Me.optChinginOutput1)
        Me.JalnorexGroupBox3.Controls.Add(Me.optChinginOutput2)
        Me.JalnorexGroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance32.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = appearance32
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(216, 112)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(152, 36)
        Me.JalnorexGroupBox3.TabIndex = 3
        '
        'optChinginOutput1
        '
        Me.optChinginOutput1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChinginOutput1.Location = New System.Drawing.Point(12, 8)
        Me.optChinginOutput1.Name = "optChinginOutput1"
        Me.optChinginOutput1.Size = New System.Drawing.Size(60, 24)
        Me.optChinginOutput1.TabIndex = 15
        Me.optChinginOutput1.Text = "する"
        '
        'optChinginOutput2
        '
        Me.optChinginOutput2.Checked = True
        Me.optChinginOutput2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChinginOutput2.Location = New System.Drawing.Point(76, 8)
        Me.optChinginOutput2.Name = "optChinginOutput2"
        Me.optChinginOutput2.Size = New System.Drawing.Size(72, 24)
        Me.optChinginOutput2.TabIndex = 15
        Me.optChinginOutput2.TabStop = True
        Me.optChinginOutput2.Text = "しない"
        '
        'lblChinginOutput
        '
        appearance33.TextVAlignAsString = "Middle"
        Me.lblChinginOutput.Appearance = appearance33
        Me.lblChinginOutput.JustifyFull = True
        Me.lblChinginOutput.Location = New System.Drawing.Point(24, 120)
        Me.lblChinginOutput.Name = "lblChinginOutput"
        Me.lblChinginOutput.Size = New System.Drawing.Size(168, 24)
        Me.lblChinginOutput.TabIndex = 1450
        Me.lblChinginOutput.Text = "集計項目（合計）のみ出力"
        '
        'gpbListLayoutStyle
        '
        Me.gpbListLayoutStyle.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.gpbListLayoutStyle.Controls.Add(Me.optListOutputStyle2)
        Me.gpbListLayoutStyle.Controls.Add(Me.optListOutputStyle1)
        Me.gpbListLayoutStyle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance34.ForeColor = System.Drawing.Color.Blue
        Me.gpbListLayoutStyle.HeaderAppearance = appearance34
        Me.gpbListLayoutStyle.Location = New System.Drawing.Point(220, 24)
        Me.gpbListLayoutStyle.Name = "gpbListLayoutStyle"
        Me.gpbListLayoutStyle.Size = New System.Drawing.Size(180, 56)
        Me.gpbListLayoutStyle.TabIndex = 1
        '
        'optListOutputStyle2
        '
        Me.optListOutputStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optListOutputStyle2.Location = New System.Drawing.Point(8, 29)
        Me.optListOutputStyle2.Name = "optListOutputStyle2"
        Me.optListOutputStyle2.Size = New System.Drawing.Size(168, 24)
        Me.optListOutputStyle2.TabIndex = 14
        Me.optListOutputStyle2.Text = "レイアウト固定様式"
        '
        'optListOutputStyle1
        '
        Me.optListOutputStyle1.Checked = True
        Me.optListOutputStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optListOutputStyle1.Location = New System.Drawing.Point(8, 0)
        Me.optListOutputStyle1.Name = "optListOutputStyle1"
        Me.optListOutputStyle1.Size = New System.Drawing.Size(168, 24)
        Me.optListOutputStyle1.TabIndex = 14
        Me.optListOutputStyle1.TabStop = True
        Me.optListOutputStyle1.Text = "レイアウト指定様式"
        '
        'lblChinginTanni
        '
        appearance35.TextVAlignAsString = "Middle"
        Me.lblChinginTanni.Appearance = appearance35
        Me.lblChinginTanni.JustifyFull = True
        Me.lblChinginTanni.Location = New System.Drawing.Point(24, 88)
        Me.lblChinginTanni.Name = "lblChinginTanni"
        Me.lblChinginTanni.Size = New System.Drawing.Size(168, 24)
        Me.lblChinginTanni.TabIndex = 1448
        Me.lblChinginTanni.Text = "集計単位"
        '
        'lblColon7
        '
        appearance36.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = appearance36
        Me.lblColon7.Location = New System.Drawing.Point(200, 88)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(8, 24)
        Me.lblColon7.TabIndex = 1471
        Me.lblColon7.Text = "："
        '
        'gpbFBFormat
        '
        Me.gpbFBFormat.Controls.Add(Me.lblColon12)
        Me.gpbFBFormat.Controls.Add(Me.lblColon11)
        Me.gpbFBFormat.Controls.Add(Me.JalnorexGroupBox7)
        Me.gpbFBFormat.Controls.Add(Me.lbl0A)
        Me.gpbFBFormat.Controls.Add(Me.JalnorexGroupBox8)
        Me.gpbFBFormat.Controls.Add(Me.lbl0D0A)
        Me.gpbFBFormat.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance37.ForeColor = System.Drawing.Color.Blue
        Me.gpbFBFormat.HeaderAppearance = appearance37
        Me.gpbFBFormat.Location = New System.Drawing.Point(432, 328)
        Me.gpbFBFormat.Name = "gpbFBFormat"
        Me.gpbFBFormat.Size = New System.Drawing.Size(416, 96)
        Me.gpbFBFormat.TabIndex = 3
        Me.gpbFBFormat.Text = "給与・賞与振込ＦＢ設定（全銀協）"
        '
        'lblColon12
        '
        appearance38.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = appearance38
        Me.lblColon12.Location = New System.Drawing.Point(232, 56)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(8, 24)
        Me.lblColon12.TabIndex = 1475
        Me.lblColon12.Text = "："
        '
        'lblColon11
        '
        appearance39.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = appearance39
        Me.lblColon11.Location = New System.Drawing.Point(232, 24)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(8, 24)
        Me.lblColon11.TabIndex = 1474
        Me.lblColon11.Text = "："
        '
        'JalnorexGroupBox7
        '
        Me.JalnorexGroupBox7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox7.Controls.Add(Me.optZengin0A1)
        Me.JalnorexGroupBox7.Controls.Add(Me.optZengin0A2)
        Me.JalnorexGroupBox7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance40.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox7.HeaderAppearance = appearance40
        Me.JalnorexGroupBox7.Location = New System.Drawing.Point(240, 48)
        Me.JalnorexGroupBox7.Name = "JalnorexGroupBox7"
        Me.JalnorexGroupBox7.Size = New System.Drawing.Size(152, 32)
        Me.JalnorexGroupBox7.TabIndex = 2
        '
        'optZengin0A1
        '
        Me.optZengin0A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZengin0A1.Location = New System.Drawing.Point(12, 8)
        Me.optZengin0A1.Name = "optZengin0A1"
        Me.optZengin0A1.Size = New System.Drawing.Size(60, 24)
        Me.optZengin0A1.TabIndex = 19
        Me.optZengin0A1.Text = "する"
        '
        'optZengin0A2
        '
        Me.optZengin0A2.Checked = True
        Me.optZengin0A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZengin0A2.Location = New System.Drawing.Point(72, 8)
        Me.optZengin0A2.Name = "optZengin0A2"
        Me.optZengin0A2.Size = New System.Drawing.Size(70, 24)
        Me.optZengin0A2.TabIndex = 19
        Me.optZengin0A2.TabStop = True
        Me.optZengin0A2.Text = "しない"
        '
        'lbl0A
        '
        appearance41.TextVAlignAsString = "Middle"
        Me.lbl0A.Appearance = appearance41
        Me.lbl0A.JustifyFull = True
        Me.lbl0A.Location = New System.Drawing.Point(16, 56)
        Me.lbl0A.Name = "lbl0A"
        Me.lbl0A.Size = New System.Drawing.Size(216, 24)
        Me.lbl0A.TabIndex = 1450
        Me.lbl0A.Text = "ファイル末尾のEOF（0A）挿入"
        '
        'JalnorexGroupBox8
        '
        Me.JalnorexGroupBox8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox8.Controls.Add(Me.optZengin0D0A1)
        Me.JalnorexGroupBox8.Controls.Add(Me.optZengin0D0A2)
        Me.JalnorexGroupBox8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance42.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox8.HeaderAppearance = appearance42
        Me.JalnorexGroupBox8.Location = New System.Drawing.Point(240, 18)
        Me.JalnorexGroupBox8.Name = "JalnorexGroupBox8"
        Me.JalnorexGroupBox8.Size = New System.Drawing.Size(152, 36)
        Me.JalnorexGroupBox8.TabIndex = 1
        '
        'optZengin0D0A1
        '
        Me.optZengin0D0A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZengin0D0A1.Location = New System.Drawing.Point(12, 8)
        Me.optZengin0D0A1.Name = "optZengin0D0A1"
        Me.optZengin0D0A1.Size = New System.Drawing.Size(60, 24)
        Me.optZengin0D0A1.TabIndex = 18
        Me.optZengin0D0A1.Text = "する"
        '
        'optZengin0D0A2
        '
        Me.optZengin0D0A2.Checked = True
        Me.optZengin0D0A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optZengin0D0A2.Location = New System.Drawing.Point(72, 8)
        Me.optZengin0D0A2.Name = "optZengin0D0A2"
        Me.optZengin0D0A2.Size = New System.Drawing.Size(72, 24)
        Me.optZengin0D0A2.TabIndex = 18
        Me.optZengin0D0A2.TabStop = True
        Me.optZengin0D0A2.Text = "しない"
        '
        'lbl0D0A
        '
        appearance43.TextVAlignAsString = "Middle"
        Me.lbl0D0A.Appearance = appearance43
        Me.lbl0D0A.JustifyFull = True
        Me.lbl0D0A.Location = New System.Drawing.Point(16, 24)
        Me.lbl0D0A.Name = "lbl0D0A"
        Me.lbl0D0A.Size = New System.Drawing.Size(216, 24)
        Me.lbl0D0A.TabIndex = 1448
        Me.lbl0D0A.Text = "レコード末尾の改行コード（0D0A）挿入"
        '
        'gpbJuminzei
        '
        Me.gpbJuminzei.Controls.Add(Me.lblColon14)
        Me.gpbJuminzei.Controls.Add(Me.lblColon13)
        Me.gpbJuminzei.Controls.Add(Me.JalnorexGroupBox6)
        Me.gpbJuminzei.Controls.Add(Me.lblJukizei0A)
        Me.gpbJuminzei.Controls.Add(Me.JalnorexGroupBox13)
        Me.gpbJuminzei.Controls.Add(Me.lblJukizei0D0A)
        Me.gpbJuminzei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance44.ForeColor = System.Drawing.Color.Blue
        Me.gpbJuminzei.HeaderAppearance = appearance44
        Me.gpbJuminzei.Location = New System.Drawing.Point(432, 424)
        Me.gpbJuminzei.Name = "gpbJuminzei"
        Me.gpbJuminzei.Size = New System.Drawing.Size(416, 88)
        Me.gpbJuminzei.TabIndex = 4
        Me.gpbJuminzei.Text = "住民税振込ＦＢ設定（地銀協）"
        '
        'lblColon14
        '
        appearance45.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = appearance45
        Me.lblColon14.Location = New System.Drawing.Point(232, 56)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(8, 24)
        Me.lblColon14.TabIndex = 1477
        Me.lblColon14.Text = "："
        '
        'lblColon13
        '
        appearance46.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = appearance46
        Me.lblColon13.Location = New System.Drawing.Point(232, 24)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(8, 24)
        Me.lblColon13.TabIndex = 1476
        Me.lblColon13.Text = "："
        '
        'JalnorexGroupBox6
        '
        Me.JalnorexGroupBox6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox6.Controls.Add(Me.optChigin0A1)
        Me.JalnorexGroupBox6.Controls.Add(Me.optChigin0A2)
        Me.JalnorexGroupBox6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance47.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox6.HeaderAppearance = appearance47
        Me.JalnorexGroupBox6.Location = New System.Drawing.Point(240, 48)
        Me.JalnorexGroupBox6.Name = "JalnorexGroupBox6"
        Me.JalnorexGroupBox6.Size = New System.Drawing.Size(152, 32)
        Me.JalnorexGroupBox6.TabIndex = 2
        '
        'optChigin0A1
        '
        Me.optChigin0A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChigin0A1.Location = New System.Drawing.Point(12, 8)
        Me.optChigin0A1.Name = "optChigin0A1"
        Me.optChigin0A1.Size = New System.Drawing.Size(60, 24)
        Me.optChigin0A1.TabIndex = 21
        Me.optChigin0A1.Text = "する"
        '
        'optChigin0A2
        '
        Me.optChigin0A2.Checked = True
        Me.optChigin0A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChigin0A2.Location = New System.Drawing.Point(72, 8)
        Me.optChigin0A2.Name = "optChigin0A2"
        Me.optChigin0A2.Size = New System.Drawing.Size(70, 24)
        Me.optChigin0A2.TabIndex = 21
        Me.optChigin0A2.TabStop = True
        Me.optChigin0A2.Text = "しない"
        '
        'lblJukizei0A
        '
        appearance48.TextVAlignAsString = "Middle"
        Me.lblJukizei0A.Appearance = appearance48
        Me.lblJukizei0A.JustifyFull = True
        Me.lblJukizei0A.Location = New System.Drawing.Point(16, 56)
        Me.lblJukizei0A.Name = "lblJukizei0A"
        Me.lblJukizei0A.Size = New System.Drawing.Size(216, 24)
        Me.lblJukizei0A.TabIndex = 1450
        Me.lblJukizei0A.Text = "ファイル末尾のEOF（0A）挿入"
        '
        'JalnorexGroupBox13
        '
        Me.JalnorexGroupBox13.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CurvedBorderThin
        Me.JalnorexGroupBox13.Controls.Add(Me.optChigin0D0A1)
        Me.JalnorexGroupBox13.Controls.Add(Me.optChigin0D0A2)
        Me.JalnorexGroupBox13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        appearance49.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox13.HeaderAppearance = appearance49
        Me.JalnorexGroupBox13.Location = New System.Drawing.Point(240, 18)
        Me.JalnorexGroupBox13.Name = "JalnorexGroupBox13"
        Me.JalnorexGroupBox13.Size = New System.Drawing.Size(152, 36)
        Me.JalnorexGroupBox13.TabIndex = 1
        '
        'optChigin0D0A1
        '
        Me.optChigin0D0A1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChigin0D0A1.Location = New System.Drawing.Point(12, 8)
        Me.optChigin0D0A1.Name = "optChigin0D0A1"
        Me.optChigin0D0A1.Size = New System.Drawing.Size(60, 24)
        Me.optChigin0D0A1.TabIndex = 20
        Me.optChigin0D0A1.Text = "する"
        '
        'optChigin0D0A2
        '
        Me.optChigin0D0A2.Checked = True
        Me.optChigin0D0A2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optChigin0D0A2.Location = New System.Drawing.Point(72, 8)
        Me.optChigin0D0A2.Name = "optChigin0D0A2"
        Me.optChigin0D0A2.Size = New System.Drawing.Size(70, 24)
        Me.optChigin0D0A2.TabIndex = 20
        Me.optChigin0D0A2.TabStop = True
        Me.optChigin0D0A2.Text = "しない"
        '
        'lblJukizei0D0A
        '
        appearance50.TextVAlignAsString = "Middle"
        Me.lblJukizei0D0A.Appearance = appearance50
        Me.lblJukizei0D0A.JustifyFull = True
        Me.lblJukizei0D0A.Location = New System.Drawing.Point(16, 24)
        Me.lblJukizei0D0A.Name = "lblJukizei0D0A"
        Me.lblJukizei0D0A.Size = New System.Drawing.Size(216, 24)
        Me.lblJukizei0D0A.TabIndex = 1448
        Me.lblJukizei0D0A.Text = "レコード末尾の改行コード（0D0A）挿入"
        '
        'frmNkyPrintStyleEntryKyuyo
        '
        Me.Controls.Add(Me.gpbJuminzei)
        Me.Controls.Add(Me.gpbFBFormat)
        Me.Controls.Add(Me.gpbItilanhyoOutput)
        Me.Controls.Add(Me.gpbMeisaiOutput)
        Me.Controls.Add(Me.lblYuukyuInfo)
        Me.Name = "frmNkyPrintStyleEntryKyuyo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbMeisaiOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbItilanhyoOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbFBFormat, 0)
        Me.Controls.SetChildIndex(Me.gpbJuminzei, 0)
        CType(Me.gpbMeisaiOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMeisaiOutput.ResumeLayout(False)
        CType(Me.chkOneOnOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKojinComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkYakushokuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTanka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKinshu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKeisho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBukaName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoShikyukai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMeisaiType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShiharaishaName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbItilanhyoOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbItilanhyoOutput.ResumeLayout(False)
        CType(Me.cboChinginTanni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox5.ResumeLayout(False)
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox4.ResumeLayout(False)
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox3.ResumeLayout(False)
        CType(Me.gpbListLayoutStyle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbListLayoutStyle.ResumeLayout(False)
        CType(Me.gpbFBFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFBFormat.ResumeLayout(False)
        CType(Me.JalnorexGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox7.ResumeLayout(False)
        CType(Me.JalnorexGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox8.ResumeLayout(False)
        CType(Me.gpbJuminzei, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJuminzei.ResumeLayout(False)
        CType(Me.JalnorexGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox6.ResumeLayout(False)
        CType(Me.JalnorexGroupBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblYuukyuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexGroupBox3 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox4 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox5 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox7 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox8 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbMeisaiOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbFBFormat As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbItilanhyoOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblMeisaiType As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblComment1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblComment2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblChinginTanni As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optChinginOutput1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChinginOutput2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblChinginOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblChinginPage As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optChinginPage1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChinginPage2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optCountRow1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optCountRow2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblCountRow As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lbl0D0A As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lbl0A As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtComment1 As Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox
    Friend WithEvents txtComment2 As Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox
    Friend WithEvents gpbJuminzei As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox6 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblJukizei0A As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexGroupBox13 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblJukizei0D0A As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optZengin0A1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZengin0A2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZengin0D0A1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optZengin0D0A2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChigin0A1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChigin0A2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChigin0D0A1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optChigin0D0A2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon12 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon14 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon13 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblListOutputStyle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon15 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optListOutputStyle2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optListOutputStyle1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents cboChinginTanni As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbListLayoutStyle As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblColon16 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaishaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboShoyoShikyukai As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexLabel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoShikyukai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboMeisaiType As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents chkCount As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkTanka As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkKinshu As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkKeisho As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblOutputKoumoku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents chkYakushokuName As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkOneOnOne As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents chkKojinComment As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents cboShiharaishaName As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor

End Class

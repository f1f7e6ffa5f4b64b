Partial Class frmNkyShoyoMeisaiInput
    Inherits frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShoyoMeisaiInput))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbSashihikiShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.txtSashihikiShikyuCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtSashihikiShikyuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.chkLockFlg = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
        Me.lblKoyouKbnIDLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbChosei = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.lblChosei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtChoseiCode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtChoseiName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtChoseicode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtChoseiName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.txtKojoCode10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoName10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoCode9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoName9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojocode17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoCode19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoName19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojocode11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoCode14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoName15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoCode8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoCode7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoCode4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoCode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojocode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtKojoName8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtKojoName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.txtShikyucode6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyuCode10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyuName11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyucode5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyuCode4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyucode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
        Me.txtShikyuName5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShikyuName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.chkJidoTaishogaiFlg = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
        Me.lblShoyoCount = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbGensenZeiRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblGensenZeiRitsu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblGensenZeiRitsu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShoyoKikan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.optKai1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.txtComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.optKai6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblShoyoMessage = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMitoroku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblHosoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTorokuMeisai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtGetsujiGenzeiZanCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtGetsujiGenzeiGakuCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtGetsujiGenzeiZanName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtGetsujiGenzeiGakuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.gpbSashihikiShikyu.SuspendLayout()
        CType(Me.txtSashihikiShikyuCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSashihikiShikyuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLockFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbChosei.SuspendLayout()
        CType(Me.txtChoseiCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseicode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChoseiName2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKojo.SuspendLayout()
        CType(Me.txtKojoCode10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojocode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKojoName1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShikyu.SuspendLayout()
        CType(Me.txtShikyucode6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuCode10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuCode4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyucode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJidoTaishogaiFlg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbGensenZeiRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenZeiRitsu.SuspendLayout()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGetsujiGenzeiZanCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGetsujiGenzeiGakuCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGetsujiGenzeiZanName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGetsujiGenzeiGakuName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10KeyText = "確認"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = true
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'gpbSashihikiShikyu
        '
        Me.gpbSashihikiShikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gpbSashihikiShikyu.Controls.Add(Me.txtSashihikiShikyuCode)
        Me.gpbSashihikiShikyu.Controls.Add(Me.txtSashihikiShikyuName)
        Me.gpbSashihikiShikyu.Location = New System.Drawing.Point(674, 408)
        Me.gpbSashihikiShikyu.Name = "gpbSashihikiShikyu"
        Me.gpbSashihikiShikyu.Size = New System.Drawing.Size(196, 72)
        Me.gpbSashihikiShikyu.TabIndex = 18
        '
        'txtSashihikiShikyuCode
        '
        Me.txtSashihikiShikyuCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSashihikiShikyuCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSashihikiShikyuCode.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtSashihikiShikyuCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0.###", "", "", "-", "", "0", "")
        Me.txtSashihikiShikyuCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSashihikiShikyuCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtSashihikiShikyuCode.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0.###", "", "", "-", "", "0", "")
        Me.txtSashihikiShikyuCode.Location = New System.Drawing.Point(54, 32)
        Me.txtSashihikiShikyuCode.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtSashihikiShikyuCode.MinValue = New Decimal(New Integer() {99999999, 0, 0, -2147483648})
        Me.txtSashihikiShikyuCode.Name = "txtSashihikiShikyuCode"
        Me.txtSashihikiShikyuCode.ReadOnly = true
        Me.txtSashihikiShikyuCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSashihikiShikyuCode.Size = New System.Drawing.Size(82, 22)
        Me.txtSashihikiShikyuCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, true, true, GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSashihikiShikyuCode.TabIndex = 2
        Me.txtSashihikiShikyuCode.TabStop = false
        Me.txtSashihikiShikyuCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtSashihikiShikyuCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSashihikiShikyuCode.Value = Nothing
        '
        'txtSashihikiShikyuName
        '
        Me.txtSashihikiShikyuName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSashihikiShikyuName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSashihikiShikyuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtSashihikiShikyuName.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtSashihikiShikyuName.Location = New System.Drawing.Point(54, 11)
        Me.txtSashihikiShikyuName.MaxLength = 10
        Me.txtSashihikiShikyuName.Name = "txtSashihikiShikyuName"
        Me.txtSashihikiShikyuName.ReadOnly = true
        Me.txtSashihikiShikyuName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSashihikiShikyuName.Size = New System.Drawing.Size(82, 22)
        Me.txtSashihikiShikyuName.TabIndex = 1
        Me.txtSashihikiShikyuName.TabStop = false
        Me.txtSashihikiShikyuName.Text = "差引支給額"
        Me.txtSashihikiShikyuName.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtSashihikiShikyuName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblComment
        '
        Me.lblComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblComment.Location = New System.Drawing.Point(608, 160)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(104, 16)
        Me.lblComment.TabIndex = 520
        Me.lblComment.Text = "コメント欄："
        '
        'chkLockFlg
        '
        Appearance1.FontData.Name = "ＭＳ ゴシック"
        Appearance1.FontData.SizeInPoints = 11!
        Me.chkLockFlg.Appearance = Appearance1
        Me.chkLockFlg.Location = New System.Drawing.Point(836, 108)
        Me.chkLockFlg.Name = "chkLockFlg"
        Me.chkLockFlg.Size = New System.Drawing.Size(80, 20)
        Me.chkLockFlg.TabIndex = 7
        Me.chkLockFlg.TabStop = false
        Me.chkLockFlg.Text = "ロック"
        '
        'lblKoyouKbnIDLabel
        '
        Me.lblKoyouKbnIDLabel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.lblKoyouKbnIDLabel.Location = New System.Drawing.Point(478, 108)
        Me.lblKoyouKbnIDLabel.Name = "lblKoyouKbnIDLabel"
        Me.lblKoyouKbnIDLabel.Size = New System.Drawing.Size(156, 16)
        Me.lblKoyouKbnIDLabel.TabIndex = 512
        Me.lblKoyouKbnIDLabel.Text = "雇用区分："
        '
        'gpbChosei
        '
        Me.gpbChosei.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gpbChosei.Controls.Add(Me.lblChosei)
        Me.gpbChosei.Controls.Add(Me.txtChoseiCode1)
        Me.gpbChosei.Controls.Add(Me.txtChoseiName1)
        Me.gpbChosei.Controls.Add(Me.txtChoseicode2)
        Me.gpbChosei.Controls.Add(Me.txtChoseiName2)
        Me.gpbChosei.Location = New System.Drawing.Point(24, 408)
        Me.gpbChosei.Name = "gpbChosei"
        Me.gpbChosei.Size = New System.Drawing.Size(256, 72)
        Me.gpbChosei.TabIndex = 17
        '
        'lblChosei
        '
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblChosei.Appearance = Appearance2
        Me.lblChosei.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblChosei.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblChosei.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChosei.Location = New System.Drawing.Point(26, 13)
        Me.lblChosei.Name = "lblChosei"
        Me.lblChosei.Size = New System.Drawing.Size(32, 43)
        Me.lblChosei.TabIndex = 49
        Me.lblChosei.Text = "調整"
        '
        'txtChoseiCode1
        '
        Me.txtChoseiCode1.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtChoseiCode1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiCode1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtChoseiCode1.Format = "9#"
        Me.txtChoseiCode1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiCode1.IsAddToZero = true
        Me.txtChoseiCode1.Location = New System.Drawing.Point(58, 34)
        Me.txtChoseiCode1.MaxLength = 11
        Me.txtChoseiCode1.Name = "txtChoseiCode1"
        Me.txtChoseiCode1.ReadOnly = true
        Me.txtChoseiCode1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtChoseiCode1.Size = New System.Drawing.Size(82, 22)
        Me.txtChoseiCode1.TabIndex = 12
        Me.txtChoseiCode1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtChoseiCode1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseiName1
        '
        Me.txtChoseiName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtChoseiName1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiName1.Location = New System.Drawing.Point(58, 13)
        Me.txtChoseiName1.MaxLength = 10
        Me.txtChoseiName1.Name = "txtChoseiName1"
        Me.txtChoseiName1.ReadOnly = true
        Me.txtChoseiName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiName1.Size = New System.Drawing.Size(82, 22)
        Me.txtChoseiName1.TabIndex = 11
        Me.txtChoseiName1.TabStop = false
        Me.txtChoseiName1.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtChoseiName1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseicode2
        '
        Me.txtChoseicode2.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtChoseicode2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseicode2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseicode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtChoseicode2.Format = "9#"
        Me.txtChoseicode2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseicode2.IsAddToZero = true
        Me.txtChoseicode2.Location = New System.Drawing.Point(139, 34)
        Me.txtChoseicode2.MaxLength = 11
        Me.txtChoseicode2.Name = "txtChoseicode2"
        Me.txtChoseicode2.ReadOnly = true
        Me.txtChoseicode2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtChoseicode2.Size = New System.Drawing.Size(82, 22)
        Me.txtChoseicode2.TabIndex = 22
        Me.txtChoseicode2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtChoseicode2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtChoseiName2
        '
        Me.txtChoseiName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtChoseiName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtChoseiName2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtChoseiName2.Location = New System.Drawing.Point(139, 13)
        Me.txtChoseiName2.MaxLength = 10
        Me.txtChoseiName2.Name = "txtChoseiName2"
        Me.txtChoseiName2.ReadOnly = true
        Me.txtChoseiName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtChoseiName2.Size = New System.Drawing.Size(82, 22)
        Me.txtChoseiName2.TabIndex = 21
        Me.txtChoseiName2.TabStop = false
        Me.txtChoseiName2.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtChoseiName2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKai
        '
        Me.lblKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKai.Location = New System.Drawing.Point(40, 60)
        Me.lblKai.Name = "lblKai"
        Me.lblKai.Size = New System.Drawing.Size(104, 16)
        Me.lblKai.TabIndex = 510
        Me.lblKai.Text = "支給回指定："
        '
        'gpbKojo
        '
        Me.gpbKojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKojo.Controls.Add(Me.txtKojoCode10)
        Me.gpbKojo.Controls.Add(Me.txtKojoName10)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode9)
        Me.gpbKojo.Controls.Add(Me.txtKojoName9)
        Me.gpbKojo.Controls.Add(Me.txtKojocode17)
        Me.gpbKojo.Controls.Add(Me.txtKojocode18)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode19)
        Me.gpbKojo.Controls.Add(Me.txtKojoName19)
        Me.gpbKojo.Controls.Add(Me.txtKojoName18)
        Me.gpbKojo.Controls.Add(Me.txtKojoName17)
        Me.gpbKojo.Controls.Add(Me.txtKojocode11)
        Me.gpbKojo.Controls.Add(Me.txtKojocode12)
        Me.gpbKojo.Controls.Add(Me.txtKojocode13)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode14)
        Me.gpbKojo.Controls.Add(Me.txtKojocode16)
        Me.gpbKojo.Controls.Add(Me.txtKojocode15)
        Me.gpbKojo.Controls.Add(Me.txtKojoName15)
        Me.gpbKojo.Controls.Add(Me.txtKojoName16)
        Me.gpbKojo.Controls.Add(Me.txtKojoName14)
        Me.gpbKojo.Controls.Add(Me.txtKojoName13)
        Me.gpbKojo.Controls.Add(Me.txtKojoName12)
        Me.gpbKojo.Controls.Add(Me.txtKojoName11)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode8)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode7)
        Me.gpbKojo.Controls.Add(Me.txtKojocode6)
        Me.gpbKojo.Controls.Add(Me.txtKojocode5)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode4)
        Me.gpbKojo.Controls.Add(Me.txtKojocode3)
        Me.gpbKojo.Controls.Add(Me.txtKojoCode2)
        Me.gpbKojo.Controls.Add(Me.txtKojocode1)
        Me.gpbKojo.Controls.Add(Me.txtKojoName8)
        Me.gpbKojo.Controls.Add(Me.txtKojoName7)
        Me.gpbKojo.Controls.Add(Me.txtKojoName6)
        Me.gpbKojo.Controls.Add(Me.txtKojoName5)
        Me.gpbKojo.Controls.Add(Me.txtKojoName4)
        Me.gpbKojo.Controls.Add(Me.txtKojoName3)
        Me.gpbKojo.Controls.Add(Me.txtKojoName2)
        Me.gpbKojo.Controls.Add(Me.txtKojoName1)
        Me.gpbKojo.Controls.Add(Me.lblKojo)
        Me.gpbKojo.Location = New System.Drawing.Point(24, 288)
        Me.gpbKojo.Name = "gpbKojo"
        Me.gpbKojo.Size = New System.Drawing.Size(846, 120)
        Me.gpbKojo.TabIndex = 12
        '
        'txtKojoCode10
        '
        Me.txtKojoCode10.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode10.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode10.Location = New System.Drawing.Point(748, 37)
        Me.txtKojoCode10.MaxLength = 11
        Me.txtKojoCode10.Name = "txtKojoCode10"
        Me.txtKojoCode10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtKojoCode10.Size = New System.Drawing.Size(72, 22)
        Me.txtKojoCode10.TabIndex = 102
        Me.txtKojoCode10.TabStop = false
        Me.txtKojoCode10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode10.UseOverWrite = false
        '
        'txtKojoName10
        '
        Me.txtKojoName10.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName10.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName10.Location = New System.Drawing.Point(748, 16)
        Me.txtKojoName10.MaxLength = 10
        Me.txtKojoName10.Name = "txtKojoName10"
        Me.txtKojoName10.ReadOnly = true
        Me.txtKojoName10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName10.Size = New System.Drawing.Size(72, 22)
        Me.txtKojoName10.TabIndex = 101
        Me.txtKojoName10.TabStop = false
        Me.txtKojoName10.Text = "税率"
        Me.txtKojoName10.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName10.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoCode9
        '
        Me.txtKojoCode9.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode9.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode9.Location = New System.Drawing.Point(709, 37)
        Me.txtKojoCode9.MaxLength = 11
        Me.txtKojoCode9.Name = "txtKojoCode9"
        Me.txtKojoCode9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtKojoCode9.Size = New System.Drawing.Size(40, 22)
        Me.txtKojoCode9.TabIndex = 92
        Me.txtKojoCode9.TabStop = false
        Me.txtKojoCode9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode9.UseOverWrite = false
        '
        'txtKojoName9
        '
        Me.txtKojoName9.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName9.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName9.Location = New System.Drawing.Point(709, 16)
        Me.txtKojoName9.MaxLength = 10
        Me.txtKojoName9.Name = "txtKojoName9"
        Me.txtKojoName9.ReadOnly = true
        Me.txtKojoName9.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName9.Size = New System.Drawing.Size(40, 22)
        Me.txtKojoName9.TabIndex = 91
        Me.txtKojoName9.TabStop = false
        Me.txtKojoName9.Text = "扶養"
        Me.txtKojoName9.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName9.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojocode17
        '
        Me.txtKojocode17.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode17.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojocode17.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode17.Format = "9#"
        Me.txtKojocode17.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode17.Location = New System.Drawing.Point(544, 85)
        Me.txtKojocode17.MaxLength = 11
        Me.txtKojocode17.Name = "txtKojocode17"
        Me.txtKojocode17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtKojocode17.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode17.TabIndex = 172
        Me.txtKojocode17.TabStop = false
        Me.txtKojocode17.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode17.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojocode17.UseOverWrite = false
        '
        'txtKojocode18
        '
        Me.txtKojocode18.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojocode18.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojocode18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojocode18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojocode18.Format = "9#"
        Me.txtKojocode18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojocode18.IsAddToZero = true
        Me.txtKojocode18.Location = New System.Drawing.Point(625, 85)
        Me.txtKojocode18.MaxLength = 11
        Me.txtKojocode18.Name = "txtKojocode18"
        Me.txtKojocode18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtKojocode18.Size = New System.Drawing.Size(82, 22)
        Me.txtKojocode18.TabIndex = 182
        Me.txtKojocode18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojocode18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojocode18.UseOverWrite = false
        '
        'txtKojoCode19
        '
        Me.txtKojoCode19.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtKojoCode19.BackColor = System.Drawing.SystemColors.Window
        Me.txtKojoCode19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoCode19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoCode19.Format = "9#"
        Me.txtKojoCode19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoCode19.Location = New System.Drawing.Point(706, 85)
        Me.txtKojoCode19.MaxLength = 11
        Me.txtKojoCode19.Name = "txtKojoCode19"
        Me.txtKojoCode19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection
        Me.txtKojoCode19.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoCode19.TabIndex = 192
        Me.txtKojoCode19.TabStop = false
        Me.txtKojoCode19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojoCode19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojoCode19.UseOverWrite = false
        '
        'txtKojoName19
        '
        Me.txtKojoName19.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKojoName19.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName19.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName19.Location = New System.Drawing.Point(706, 64)
        Me.txtKojoName19.MaxLength = 10
        Me.txtKojoName19.Name = "txtKojoName19"
        Me.txtKojoName19.ReadOnly = true
        Me.txtKojoName19.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName19.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName19.TabIndex = 191
        Me.txtKojoName19.TabStop = false
        Me.txtKojoName19.Text = "控除総計"
        Me.txtKojoName19.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName19.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName18
        '
        Me.txtKojoName18.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.txtKojoName18.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Outside, false, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojoName18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.0!)
        Me.txtKojoName18.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtKojoName18.Location = New System.Drawing.Point(625, 64)
        Me.txtKojoName18.MaxLength = 10
        Me.txtKojoName18.Name = "txtKojoName18"
        Me.txtKojoName18.ReadOnly = true
        Me.txtKojoName18.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojoName18.Size = New System.Drawing.Size(82, 22)
        Me.txtKojoName18.TabIndex = 181
        Me.txtKojoName18.TabStop = false
        Me.txtKojoName18.Text = "調整"
        Me.txtKojoName18.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtKojoName18.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtKojoName17
        '
        Me.txtKojoName17.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class

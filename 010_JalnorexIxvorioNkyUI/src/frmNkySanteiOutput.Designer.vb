Partial Class frmNkySanteiOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents optGetuhen As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optSantei As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbChohyoSentaku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents dteTeishutsuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbTeishutsuYmd As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSanteiKaishiYm As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblMyNumberKumiai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberUnderAge70 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBikoInput As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbSanteiKaishiYm As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbTeishutsuYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.dteTeishutsuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.gpbChohyoSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGetuhen = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optSantei = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbSanteiKaishiYm = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboSanteiKaishiYm = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblMyNumberKumiai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMyNumberUnderAge70 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBikoInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbTeishutsuYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTeishutsuYmd.SuspendLayout()
        CType(Me.gpbChohyoSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbChohyoSentaku.SuspendLayout()
        CType(Me.gpbSanteiKaishiYm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSanteiKaishiYm.SuspendLayout()
        CType(Me.cboSanteiKaishiYm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Size = New System.Drawing.Size(524, 79)
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Visible = True
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(5, 144)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 144)
        Me.pnlPrintShurui.Visible = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(5, 39)
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 168)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.TabIndex = 2
        '
        'uclFunction
        '
        Me.uclFunction.F6KeyText = "出力様式"
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'pnlMyNumber
        '
        Me.pnlMyNumber.TabIndex = 304
        '
        'gpbTeishutsuYmd
        '
        Me.gpbTeishutsuYmd.Controls.Add(Me.dteTeishutsuBi)
        Me.gpbTeishutsuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbTeishutsuYmd.HeaderAppearance = Appearance1
        Me.gpbTeishutsuYmd.Location = New System.Drawing.Point(5, 296)
        Me.gpbTeishutsuYmd.Name = "gpbTeishutsuYmd"
        Me.gpbTeishutsuYmd.Size = New System.Drawing.Size(480, 80)
        Me.gpbTeishutsuYmd.TabIndex = 4
        Me.gpbTeishutsuYmd.Text = "提出年月日"
        '
        'dteTeishutsuBi
        '
        Me.dteTeishutsuBi.Day = 0
        Me.dteTeishutsuBi.DefaultValue = New Date(CType(0, Long))
        Me.dteTeishutsuBi.Era = ""
        Me.dteTeishutsuBi.EraNumber = 0
        Me.dteTeishutsuBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dteTeishutsuBi.Location = New System.Drawing.Point(32, 32)
        Me.dteTeishutsuBi.Month = 0
        Me.dteTeishutsuBi.Name = "dteTeishutsuBi"
        Me.dteTeishutsuBi.Size = New System.Drawing.Size(190, 24)
        Me.dteTeishutsuBi.SpaceDay = True
        Me.dteTeishutsuBi.SpaceEra = True
        Me.dteTeishutsuBi.SpaceMonth = True
        Me.dteTeishutsuBi.SpaceYear = True
        Me.dteTeishutsuBi.TabIndex = 170
        Me.dteTeishutsuBi.Value = New Date(CType(0, Long))
        Me.dteTeishutsuBi.Year = 0
        '
        'gpbChohyoSentaku
        '
        Me.gpbChohyoSentaku.Controls.Add(Me.optGetuhen)
        Me.gpbChohyoSentaku.Controls.Add(Me.optSantei)
        Me.gpbChohyoSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbChohyoSentaku.HeaderAppearance = Appearance2
        Me.gpbChohyoSentaku.Location = New System.Drawing.Point(5, 384)
        Me.gpbChohyoSentaku.Name = "gpbChohyoSentaku"
        Me.gpbChohyoSentaku.Size = New System.Drawing.Size(480, 80)
        Me.gpbChohyoSentaku.TabIndex = 5
        Me.gpbChohyoSentaku.Text = "出力帳票の選択"
        '
        'optGetuhen
        '
        Me.optGetuhen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGetuhen.Location = New System.Drawing.Point(134, 32)
        Me.optGetuhen.Name = "optGetuhen"
        Me.optGetuhen.Size = New System.Drawing.Size(72, 32)
        Me.optGetuhen.TabIndex = 6
        Me.optGetuhen.Text = "月変"
        '
        'optSantei
        '
        Me.optSantei.Checked = True
        Me.optSantei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSantei.Location = New System.Drawing.Point(32, 32)
        Me.optSantei.Name = "optSantei"
        Me.optSantei.Size = New System.Drawing.Size(80, 32)
        Me.optSantei.TabIndex = 5
        Me.optSantei.TabStop = True
        Me.optSantei.Text = "算定"
        '
        'gpbSanteiKaishiYm
        '
        Me.gpbSanteiKaishiYm.Controls.Add(Me.cboSanteiKaishiYm)
        Me.gpbSanteiKaishiYm.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbSanteiKaishiYm.HeaderAppearance = Appearance3
        Me.gpbSanteiKaishiYm.Location = New System.Drawing.Point(5, 208)
        Me.gpbSanteiKaishiYm.Name = "gpbSanteiKaishiYm"
        Me.gpbSanteiKaishiYm.Size = New System.Drawing.Size(480, 80)
        Me.gpbSanteiKaishiYm.TabIndex = 3
        Me.gpbSanteiKaishiYm.Text = "算定開始年月"
        '
        'cboSanteiKaishiYm
        '
        Me.cboSanteiKaishiYm.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        CType(Me.cboSanteiKaishiYm, GrapeCity.Win.Input.Combo).DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        CType(Me.cboSanteiKaishiYm, GrapeCity.Win.Input.Combo).Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSanteiKaishiYm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboSanteiKaishiYm.Location = New System.Drawing.Point(32, 32)
        CType(Me.cboSanteiKaishiYm, GrapeCity.Win.Input.Combo).MaxDropDownItems = 13
        Me.cboSanteiKaishiYm.MenuCenterEnabled = True
        Me.cboSanteiKaishiYm.MenuLeftEnabled = True
        Me.cboSanteiKaishiYm.MenuRightEnabled = True
        Me.cboSanteiKaishiYm.Name = "cboSanteiKaishiYm"
        CType(Me.cboSanteiKaishiYm, GrapeCity.Win.Input.Combo).Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Activation, GrapeCity.Win.Input.KeyActions.ActivationReverse})
        Me.cboSanteiKaishiYm.Size = New System.Drawing.Size(121, 24)
        Me.cboSanteiKaishiYm.TabIndex = 0
        Me.cboSanteiKaishiYm.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        CType(Me.cboSanteiKaishiYm, GrapeCity.Win.Input.Combo).Value = ""
        '
        'lblMyNumberKumiai
        '
        Appearance4.ForeColor = System.Drawing.Color.Red
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMyNumberKumiai.Appearance = Appearance4
        Me.lblMyNumberKumiai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberKumiai.Location = New System.Drawing.Point(509, 168)
        Me.lblMyNumberKumiai.Name = "lblMyNumberKumiai"
        Me.lblMyNumberKumiai.Size = New System.Drawing.Size(490, 17)
        Me.lblMyNumberKumiai.TabIndex = 10003
        Me.lblMyNumberKumiai.Text = "※組合管掌健保用にはマイナンバーは出力されません。"
        '
        'lblMyNumberUnderAge70
        '
        Appearance6.ForeColor = System.Drawing.Color.Red
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMyNumberUnderAge70.Appearance = Appearance6
        Me.lblMyNumberUnderAge70.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberUnderAge70.Location = New System.Drawing.Point(509, 148)
        Me.lblMyNumberUnderAge70.Name = "lblMyNumberUnderAge70"
        Me.lblMyNumberUnderAge70.Size = New System.Drawing.Size(490, 17)
        Me.lblMyNumberUnderAge70.TabIndex = 10002
        Me.lblMyNumberUnderAge70.Text = "※７０歳以上被用者のみマイナンバーは出力されます。"
        '
        'lblBikoInput
        '
        Me.lblBikoInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblBikoInput.Appearance = Appearance5
        Me.lblBikoInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBikoInput.Location = New System.Drawing.Point(11, 606)
        Me.lblBikoInput.Name = "lblBikoInput"
        Me.lblBikoInput.Size = New System.Drawing.Size(442, 26)
        Me.lblBikoInput.TabIndex = 10004
        Me.lblBikoInput.Text = "※備考欄については、社員情報登録・訂正の社保情報で登録できます。"
        '
        'frmNkySanteiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblBikoInput)
        Me.Controls.Add(Me.lblMyNumberKumiai)
        Me.Controls.Add(Me.lblMyNumberUnderAge70)
        Me.Controls.Add(Me.gpbSanteiKaishiYm)
        Me.Controls.Add(Me.gpbTeishutsuYmd)
        Me.Controls.Add(Me.gpbChohyoSentaku)
        Me.IsMyNumberKbn = True
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkySanteiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Descending
        Me.SetMyNumberOutputKbn = True
        Me.Text = "算定基礎届・月額変更届出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbChohyoSentaku, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.gpbTeishutsuYmd, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbSanteiKaishiYm, 0)
        Me.Controls.SetChildIndex(Me.lblMyNumberUnderAge70, 0)
        Me.Controls.SetChildIndex(Me.lblMyNumberKumiai, 0)
        Me.Controls.SetChildIndex(Me.lblBikoInput, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbTeishutsuYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTeishutsuYmd.ResumeLayout(False)
        CType(Me.gpbChohyoSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbChohyoSentaku.ResumeLayout(False)
        CType(Me.gpbSanteiKaishiYm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSanteiKaishiYm.ResumeLayout(False)
        CType(Me.cboSanteiKaishiYm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("12.1.0")> _
Partial Class frmNkyShahoSoshitsuOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbTeishutsuYmd As Framework.UI.JalnorexGroupBox
    Friend WithEvents dteTeishutsuBi As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbShikakuYmd As Framework.UI.JalnorexGroupBox
    Friend WithEvents dteShikakuBiTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents dteShikakuBiFrom As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblBikoInput As Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberHosoku As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikakuKara As Framework.UI.JalnorexLabel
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
        Me.gpbTeishutsuYmd = New Framework.UI.JalnorexGroupBox
        Me.dteTeishutsuBi = New Framework.UI.JalnorexDateTimeEditor2
        Me.gpbShikakuYmd = New Framework.UI.JalnorexGroupBox
        Me.dteShikakuBiTo = New Framework.UI.JalnorexDateTimeEditor2
        Me.dteShikakuBiFrom = New Framework.UI.JalnorexDateTimeEditor2
        Me.lblShikakuKara = New Framework.UI.JalnorexLabel
        Me.lblBikoInput = New Framework.UI.JalnorexLabel
        Me.lblMyNumberHosoku = New Framework.UI.JalnorexLabel
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbTeishutsuYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTeishutsuYmd.SuspendLayout()
        CType(Me.gpbShikakuYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShikakuYmd.SuspendLayout()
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
        Me.gpbTeishutsuYmd.Location = New System.Drawing.Point(5, 200)
        Me.gpbTeishutsuYmd.Name = "gpbTeishutsuYmd"
        Me.gpbTeishutsuYmd.Size = New System.Drawing.Size(480, 80)
        Me.gpbTeishutsuYmd.TabIndex = 180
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
        Me.dteTeishutsuBi.TabIndex = 171
        Me.dteTeishutsuBi.Value = New Date(CType(0, Long))
        Me.dteTeishutsuBi.Year = 0
        '
        'gpbShikakuYmd
        '
        Me.gpbShikakuYmd.Controls.Add(Me.dteShikakuBiTo)
        Me.gpbShikakuYmd.Controls.Add(Me.dteShikakuBiFrom)
        Me.gpbShikakuYmd.Controls.Add(Me.lblShikakuKara)
        Me.gpbShikakuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbShikakuYmd.HeaderAppearance = Appearance3
        Me.gpbShikakuYmd.Location = New System.Drawing.Point(5, 288)
        Me.gpbShikakuYmd.Name = "gpbShikakuYmd"
        Me.gpbShikakuYmd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gpbShikakuYmd.Size = New System.Drawing.Size(480, 80)
        Me.gpbShikakuYmd.TabIndex = 181
        Me.gpbShikakuYmd.Text = "資格喪失日"
        '
        'dteShikakuBiTo
        '
        Me.dteShikakuBiTo.Day = 0
        Me.dteShikakuBiTo.DefaultValue = New Date(CType(0, Long))
        Me.dteShikakuBiTo.Era = ""
        Me.dteShikakuBiTo.EraNumber = 0
        Me.dteShikakuBiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dteShikakuBiTo.Location = New System.Drawing.Point(256, 32)
        Me.dteShikakuBiTo.Month = 0
        Me.dteShikakuBiTo.Name = "dteShikakuBiTo"
        Me.dteShikakuBiTo.Size = New System.Drawing.Size(190, 24)
        Me.dteShikakuBiTo.TabIndex = 181
        Me.dteShikakuBiTo.Value = New Date(CType(0, Long))
        Me.dteShikakuBiTo.Year = 0
        '
        'dteShikakuBiFrom
        '
        Me.dteShikakuBiFrom.Day = 0
        Me.dteShikakuBiFrom.DefaultValue = New Date(CType(0, Long))
        Me.dteShikakuBiFrom.Era = ""
        Me.dteShikakuBiFrom.EraNumber = 0
        Me.dteShikakuBiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dteShikakuBiFrom.Location = New System.Drawing.Point(32, 32)
        Me.dteShikakuBiFrom.Month = 0
        Me.dteShikakuBiFrom.Name = "dteShikakuBiFrom"
        Me.dteShikakuBiFrom.Size = New System.Drawing.Size(190, 24)
        Me.dteShikakuBiFrom.TabIndex = 171
        Me.dteShikakuBiFrom.Value = New Date(CType(0, Long))
        Me.dteShikakuBiFrom.Year = 0
        '
        'lblShikakuKara
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShikakuKara.Appearance = Appearance4
        Me.lblShikakuKara.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikakuKara.Location = New System.Drawing.Point(232, 37)
        Me.lblShikakuKara.Name = "lblShikakuKara"
        Me.lblShikakuKara.Size = New System.Drawing.Size(20, 16)
        Me.lblShikakuKara.TabIndex = 180
        Me.lblShikakuKara.Text = "～"
        '
        'lblBikoInput
        '
        Me.lblBikoInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblBikoInput.Appearance = Appearance2
        Me.lblBikoInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBikoInput.Location = New System.Drawing.Point(11, 606)
        Me.lblBikoInput.Name = "lblBikoInput"
        Me.lblBikoInput.Size = New System.Drawing.Size(442, 26)
        Me.lblBikoInput.TabIndex = 10002
        Me.lblBikoInput.Text = "※備考欄については、社員情報登録・訂正の社保情報で登録できます。"
        '
        'lblMyNumberHosoku
        '
        Appearance5.ForeColor = System.Drawing.Color.Red
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMyNumberHosoku.Appearance = Appearance5
        Me.lblMyNumberHosoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberHosoku.Location = New System.Drawing.Point(509, 148)
        Me.lblMyNumberHosoku.Name = "lblMyNumberHosoku"
        Me.lblMyNumberHosoku.Size = New System.Drawing.Size(490, 34)
        Me.lblMyNumberHosoku.TabIndex = 10003
        Me.lblMyNumberHosoku.Text = "※マイナンバーを出力しない場合（マイナンバーが未登録の場合）は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　日本年金機構用に" & _
            "は基礎年金番号を出力します。"
        '
        'frmNkyShahoSoshitsuOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblMyNumberHosoku)
        Me.Controls.Add(Me.lblBikoInput)
        Me.Controls.Add(Me.gpbTeishutsuYmd)
        Me.Controls.Add(Me.gpbShikakuYmd)
        Me.IsMyNumberKbn = True
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShahoSoshitsuOutput"
        Me.OutputOrderDirection = Framework.Report.Engine.frmFwkPrintShijiBase.Direction.VerticalReverseFilenn
        Me.SetMyNumberOutputKbn = True
        Me.Text = "社会保険資格喪失届出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbShikakuYmd, 0)
        Me.Controls.SetChildIndex(Me.gpbTeishutsuYmd, 0)
        Me.Controls.SetChildIndex(Me.lblBikoInput, 0)
        Me.Controls.SetChildIndex(Me.lblMyNumberHosoku, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbTeishutsuYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTeishutsuYmd.ResumeLayout(False)
        CType(Me.gpbShikakuYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikakuYmd.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

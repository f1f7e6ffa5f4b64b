Partial Class frmNkyChinginOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance278 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance279 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance280 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance281 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.optKaisyakei = New Framework.UI.JalnorexRadioButton
        Me.optKoninBetu = New Framework.UI.JalnorexRadioButton
        Me.gpbSyuturyokuKikan = New Framework.UI.JalnorexGroupBox
        Me.lblKikanHoji = New Framework.UI.JalnorexLabel
        Me.txtKikanTo = New Framework.UI.JalnorexDateTimeEditor2
        Me.txtKikanFrom = New Framework.UI.JalnorexDateTimeEditor2
        Me.lblKikan = New Framework.UI.JalnorexLabel
        Me.lblSyuturyokuKeisiki = New Framework.UI.JalnorexLabel
        Me.gpbSyuturyokuKeisiki = New Framework.UI.JalnorexGroupBox
        Me.lblDaichoOutputStyle = New Framework.UI.JalnorexLabel
        Me.lblDaichoOutputStyleLabel = New Framework.UI.JalnorexLabel
        Me.gpbTaishoku = New Framework.UI.JalnorexGroupBox
        Me.txtTaishokuDate = New Framework.UI.JalnorexDateTimeEditor2
        Me.optTaishoku = New Framework.UI.JalnorexRadioButton
        Me.optTaishokuAll = New Framework.UI.JalnorexRadioButton
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSyuturyokuKikan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKikan.SuspendLayout()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.gpbTaishoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTaishoku.SuspendLayout()
        Me.SuspendLayout()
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
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 144)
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
        'optKaisyakei
        '
        Me.optKaisyakei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaisyakei.Location = New System.Drawing.Point(200, 56)
        Me.optKaisyakei.Name = "optKaisyakei"
        Me.optKaisyakei.Size = New System.Drawing.Size(96, 24)
        Me.optKaisyakei.TabIndex = 10
        Me.optKaisyakei.Text = "会社合計"
        '
        'optKoninBetu
        '
        Me.optKoninBetu.Checked = True
        Me.optKoninBetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKoninBetu.Location = New System.Drawing.Point(112, 56)
        Me.optKoninBetu.Name = "optKoninBetu"
        Me.optKoninBetu.Size = New System.Drawing.Size(72, 24)
        Me.optKoninBetu.TabIndex = 10
        Me.optKoninBetu.TabStop = True
        Me.optKoninBetu.Text = "個人別　"
        '
        'gpbSyuturyokuKikan
        '
        Me.gpbSyuturyokuKikan.Controls.Add(Me.lblKikanHoji)
        Me.gpbSyuturyokuKikan.Controls.Add(Me.txtKikanTo)
        Me.gpbSyuturyokuKikan.Controls.Add(Me.txtKikanFrom)
        Me.gpbSyuturyokuKikan.Controls.Add(Me.lblKikan)
        Me.gpbSyuturyokuKikan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance32.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKikan.HeaderAppearance = Appearance32
        Me.gpbSyuturyokuKikan.Location = New System.Drawing.Point(5, 200)
        Me.gpbSyuturyokuKikan.Name = "gpbSyuturyokuKikan"
        Me.gpbSyuturyokuKikan.Size = New System.Drawing.Size(480, 80)
        Me.gpbSyuturyokuKikan.TabIndex = 14
        Me.gpbSyuturyokuKikan.Text = "出力期間"
        '
        'lblKikanHoji
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblKikanHoji.Appearance = Appearance33
        Me.lblKikanHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikanHoji.Location = New System.Drawing.Point(266, 40)
        Me.lblKikanHoji.Name = "lblKikanHoji"
        Me.lblKikanHoji.Size = New System.Drawing.Size(20, 16)
        Me.lblKikanHoji.TabIndex = 178
        Me.lblKikanHoji.Text = "～"
        '
        'txtKikanTo
        '
        Me.txtKikanTo.Day = 0
        Me.txtKikanTo.DefaultValue = New Date(CType(0, Long))
        Me.txtKikanTo.Era = ""
        Me.txtKikanTo.EraNumber = 0
        Me.txtKikanTo.EraRangeDate = New Date(CType(0, Long))
        Me.txtKikanTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKikanTo.Location = New System.Drawing.Point(288, 32)
        Me.txtKikanTo.Month = 0
        Me.txtKikanTo.Name = "txtKikanTo"
        Me.txtKikanTo.Size = New System.Drawing.Size(184, 24)
        Me.txtKikanTo.TabIndex = 176
        Me.txtKikanTo.Value = New Date(CType(0, Long))
        Me.txtKikanTo.Year = 0
        '
        'txtKikanFrom
        '
        Me.txtKikanFrom.Day = 0
        Me.txtKikanFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtKikanFrom.Era = ""
        Me.txtKikanFrom.EraNumber = 0
        Me.txtKikanFrom.EraRangeDate = New Date(CType(0, Long))
        Me.txtKikanFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKikanFrom.Location = New System.Drawing.Point(80, 32)
        Me.txtKikanFrom.Month = 0
        Me.txtKikanFrom.Name = "txtKikanFrom"
        Me.txtKikanFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtKikanFrom.TabIndex = 175
        Me.txtKikanFrom.Value = New Date(CType(0, Long))
        Me.txtKikanFrom.Year = 0
        '
        'lblKikan
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblKikan.Appearance = Appearance34
        Me.lblKikan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKikan.JustifyFull = True
        Me.lblKikan.Location = New System.Drawing.Point(8, 32)
        Me.lblKikan.Name = "lblKikan"
        Me.lblKikan.Size = New System.Drawing.Size(72, 24)
        Me.lblKikan.TabIndex = 177
        Me.lblKikan.Text = "期間："
        '
        'lblSyuturyokuKeisiki
        '
        Appearance277.TextVAlignAsString = "Middle"
        Me.lblSyuturyokuKeisiki.Appearance = Appearance277
        Me.lblSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSyuturyokuKeisiki.JustifyFull = True
        Me.lblSyuturyokuKeisiki.Location = New System.Drawing.Point(8, 56)
        Me.lblSyuturyokuKeisiki.Name = "lblSyuturyokuKeisiki"
        Me.lblSyuturyokuKeisiki.Size = New System.Drawing.Size(88, 24)
        Me.lblSyuturyokuKeisiki.TabIndex = 170
        Me.lblSyuturyokuKeisiki.Text = "出力形式："
        '
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblDaichoOutputStyle)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblDaichoOutputStyleLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblSyuturyokuKeisiki)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.optKoninBetu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.optKaisyakei)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance278.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance278
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 288)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 90)
        Me.gpbSyuturyokuKeisiki.TabIndex = 179
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'lblDaichoOutputStyle
        '
        Appearance279.TextVAlignAsString = "Middle"
        Me.lblDaichoOutputStyle.Appearance = Appearance279
        Me.lblDaichoOutputStyle.Location = New System.Drawing.Point(192, 24)
        Me.lblDaichoOutputStyle.Name = "lblDaichoOutputStyle"
        Me.lblDaichoOutputStyle.Size = New System.Drawing.Size(202, 24)
        Me.lblDaichoOutputStyle.TabIndex = 1
        Me.lblDaichoOutputStyle.Text = "レイアウト指定様式"
        '
        'lblDaichoOutputStyleLabel
        '
        Appearance280.TextVAlignAsString = "Middle"
        Me.lblDaichoOutputStyleLabel.Appearance = Appearance280
        Me.lblDaichoOutputStyleLabel.JustifyFull = True
        Me.lblDaichoOutputStyleLabel.Location = New System.Drawing.Point(8, 24)
        Me.lblDaichoOutputStyleLabel.Name = "lblDaichoOutputStyleLabel"
        Me.lblDaichoOutputStyleLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblDaichoOutputStyleLabel.TabIndex = 1
        Me.lblDaichoOutputStyleLabel.Text = "賃金台帳様式："
        '
        'gpbTaishoku
        '
        Me.gpbTaishoku.Controls.Add(Me.txtTaishokuDate)
        Me.gpbTaishoku.Controls.Add(Me.optTaishoku)
        Me.gpbTaishoku.Controls.Add(Me.optTaishokuAll)
        Me.gpbTaishoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance281.ForeColor = System.Drawing.Color.Blue
        Me.gpbTaishoku.HeaderAppearance = Appearance281
        Me.gpbTaishoku.Location = New System.Drawing.Point(5, 384)
        Me.gpbTaishoku.Name = "gpbTaishoku"
        Me.gpbTaishoku.Size = New System.Drawing.Size(480, 90)
        Me.gpbTaishoku.TabIndex = 180
        Me.gpbTaishoku.Text = "出力から除外する退職社員の指定"
        '
        'txtTaishokuDate
        '
        Me.txtTaishokuDate.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.txtTaishokuDate.Day = 0
        Me.txtTaishokuDate.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuDate.Era = "令和"
        Me.txtTaishokuDate.EraNumber = 5
        Me.txtTaishokuDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtTaishokuDate.EraSetting = True
        Me.txtTaishokuDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuDate.Location = New System.Drawing.Point(26, 28)
        Me.txtTaishokuDate.Month = 0
        Me.txtTaishokuDate.Name = "txtTaishokuDate"
        Me.txtTaishokuDate.Size = New System.Drawing.Size(184, 24)
        Me.txtTaishokuDate.TabIndex = 179
        Me.txtTaishokuDate.Value = New Date(CType(0, Long))
        Me.txtTaishokuDate.Year = 0
        '
        'optTaishoku
        '
        Me.optTaishoku.AutoSize = True
        Me.optTaishoku.Checked = True
        Me.optTaishoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoku.Location = New System.Drawing.Point(8, 28)
        Me.optTaishoku.Name = "optTaishoku"
        Me.optTaishoku.Size = New System.Drawing.Size(441, 19)
        Me.optTaishoku.TabIndex = 10
        Me.optTaishoku.TabStop = True
        Me.optTaishoku.Text = "　　　　　　　　　　　　　以前の退職社員を出力しない"
        '
        'optTaishokuAll
        '
        Me.optTaishokuAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishokuAll.Location = New System.Drawing.Point(8, 60)
        Me.optTaishokuAll.Name = "optTaishokuAll"
        Me.optTaishokuAll.Size = New System.Drawing.Size(214, 24)
        Me.optTaishokuAll.TabIndex = 10
        Me.optTaishokuAll.Text = "すべての社員を出力する"
        '
        'frmNkyChinginOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbTaishoku)
        Me.Controls.Add(Me.gpbSyuturyokuKikan)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyChinginOutput"
        Me.OutputOrderDirection = Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Ascend
        Me.Text = "年間賃金台帳出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKikan, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbTaishoku, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSyuturyokuKikan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKikan.ResumeLayout(False)
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.gpbTaishoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTaishoku.ResumeLayout(False)
        Me.gpbTaishoku.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblKikan As Framework.UI.JalnorexLabel
    Friend WithEvents txtKikanFrom As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtKikanTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents optKaisyakei As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKoninBetu As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblSyuturyokuKeisiki As Framework.UI.JalnorexLabel
    Friend WithEvents lblKikanHoji As Framework.UI.JalnorexLabel
    Friend WithEvents gpbSyuturyokuKikan As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSyuturyokuKeisiki As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblDaichoOutputStyle As Framework.UI.JalnorexLabel
    Friend WithEvents gpbTaishoku As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtTaishokuDate As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents optTaishoku As Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishokuAll As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblDaichoOutputStyleLabel As Framework.UI.JalnorexLabel
End Class

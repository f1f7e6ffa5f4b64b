<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyYukyuListOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbYuukyuChutoNyushaDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtYuukyuChutoNyushaDateTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblYuukyuChutoNyushaDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtYuukyuChutoNyushaDateFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.gpbShutsuryokuTaishoShain = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optYuukyuOutputTaisho2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optYuukyuOutputTaisho1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optYuukyuOutputTaisho0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbYuukyuChutoNyushaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuChutoNyushaDate.SuspendLayout()
        CType(Me.gpbShutsuryokuTaishoShain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShutsuryokuTaishoShain.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.TabIndex = 11
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.TabIndex = 200
        '
        'optPreview
        '
        Me.optPreview.TabIndex = 2
        Me.optPreview.Visible = False
        '
        'optExcel
        '
        Me.optExcel.Checked = True
        Me.optExcel.Location = New System.Drawing.Point(132, 3)
        Me.optExcel.TabIndex = 0
        Me.optExcel.TabStop = True
        Me.optExcel.Visible = True
        '
        'optPrintOut
        '
        Me.optPrintOut.Checked = False
        Me.optPrintOut.Location = New System.Drawing.Point(390, 3)
        Me.optPrintOut.TabIndex = 1
        Me.optPrintOut.TabStop = False
        Me.optPrintOut.Visible = False
        '
        'optPdf
        '
        Me.optPdf.TabIndex = 3
        Me.optPdf.Visible = False
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.TabIndex = 0
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.TabIndex = 0
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.TabIndex = 0
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.Visible = False
        '
        'uclFunction
        '
        Me.uclFunction.F10Enabled = False
        Me.uclFunction.F11Enabled = False
        Me.uclFunction.F6KeyText = "出力様式"
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        Me.uclFunction.F8Enabled = False
        Me.uclFunction.F8KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbYuukyuChutoNyushaDate
        '
        Me.gpbYuukyuChutoNyushaDate.Controls.Add(Me.txtYuukyuChutoNyushaDateTo)
        Me.gpbYuukyuChutoNyushaDate.Controls.Add(Me.lblYuukyuChutoNyushaDate)
        Me.gpbYuukyuChutoNyushaDate.Controls.Add(Me.txtYuukyuChutoNyushaDateFrom)
        Me.gpbYuukyuChutoNyushaDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuChutoNyushaDate.HeaderAppearance = Appearance1
        Me.gpbYuukyuChutoNyushaDate.Location = New System.Drawing.Point(5, 286)
        Me.gpbYuukyuChutoNyushaDate.Name = "gpbYuukyuChutoNyushaDate"
        Me.gpbYuukyuChutoNyushaDate.Size = New System.Drawing.Size(480, 107)
        Me.gpbYuukyuChutoNyushaDate.TabIndex = 2
        Me.gpbYuukyuChutoNyushaDate.Text = "中途入社日期間"
        '
        'txtYuukyuChutoNyushaDateTo
        '
        Me.txtYuukyuChutoNyushaDateTo.Day = 0
        Me.txtYuukyuChutoNyushaDateTo.DefaultValue = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateTo.Enabled = False
        Me.txtYuukyuChutoNyushaDateTo.Era = ""
        Me.txtYuukyuChutoNyushaDateTo.EraNumber = 0
        Me.txtYuukyuChutoNyushaDateTo.EraRangeDate = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuChutoNyushaDateTo.Location = New System.Drawing.Point(252, 41)
        Me.txtYuukyuChutoNyushaDateTo.Month = 0
        Me.txtYuukyuChutoNyushaDateTo.Name = "txtYuukyuChutoNyushaDateTo"
        Me.txtYuukyuChutoNyushaDateTo.Size = New System.Drawing.Size(184, 24)
        Me.txtYuukyuChutoNyushaDateTo.TabIndex = 5
        Me.txtYuukyuChutoNyushaDateTo.Value = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateTo.Year = 0
        '
        'lblYuukyuChutoNyushaDate
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblYuukyuChutoNyushaDate.Appearance = Appearance2
        Me.lblYuukyuChutoNyushaDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYuukyuChutoNyushaDate.Location = New System.Drawing.Point(231, 46)
        Me.lblYuukyuChutoNyushaDate.Name = "lblYuukyuChutoNyushaDate"
        Me.lblYuukyuChutoNyushaDate.Size = New System.Drawing.Size(20, 16)
        Me.lblYuukyuChutoNyushaDate.TabIndex = 180
        Me.lblYuukyuChutoNyushaDate.Text = "～"
        '
        'txtYuukyuChutoNyushaDateFrom
        '
        Me.txtYuukyuChutoNyushaDateFrom.Day = 0
        Me.txtYuukyuChutoNyushaDateFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateFrom.Enabled = False
        Me.txtYuukyuChutoNyushaDateFrom.Era = ""
        Me.txtYuukyuChutoNyushaDateFrom.EraNumber = 0
        Me.txtYuukyuChutoNyushaDateFrom.EraRangeDate = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuChutoNyushaDateFrom.Location = New System.Drawing.Point(44, 41)
        Me.txtYuukyuChutoNyushaDateFrom.Month = 0
        Me.txtYuukyuChutoNyushaDateFrom.Name = "txtYuukyuChutoNyushaDateFrom"
        Me.txtYuukyuChutoNyushaDateFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtYuukyuChutoNyushaDateFrom.TabIndex = 4
        Me.txtYuukyuChutoNyushaDateFrom.Value = New Date(CType(0, Long))
        Me.txtYuukyuChutoNyushaDateFrom.Year = 0
        '
        'gpbShutsuryokuTaishoShain
        '
        Me.gpbShutsuryokuTaishoShain.Controls.Add(Me.optYuukyuOutputTaisho2)
        Me.gpbShutsuryokuTaishoShain.Controls.Add(Me.optYuukyuOutputTaisho1)
        Me.gpbShutsuryokuTaishoShain.Controls.Add(Me.optYuukyuOutputTaisho0)
        Me.gpbShutsuryokuTaishoShain.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbShutsuryokuTaishoShain.HeaderAppearance = Appearance3
        Me.gpbShutsuryokuTaishoShain.Location = New System.Drawing.Point(5, 200)
        Me.gpbShutsuryokuTaishoShain.Name = "gpbShutsuryokuTaishoShain"
        Me.gpbShutsuryokuTaishoShain.Size = New System.Drawing.Size(480, 80)
        Me.gpbShutsuryokuTaishoShain.TabIndex = 1
        Me.gpbShutsuryokuTaishoShain.Text = "出力対象社員"
        '
        'optYuukyuOutputTaisho2
        '
        Me.optYuukyuOutputTaisho2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuOutputTaisho2.Location = New System.Drawing.Point(237, 30)
        Me.optYuukyuOutputTaisho2.Name = "optYuukyuOutputTaisho2"
        Me.optYuukyuOutputTaisho2.Size = New System.Drawing.Size(233, 24)
        Me.optYuukyuOutputTaisho2.TabIndex = 3
        Me.optYuukyuOutputTaisho2.Text = "指定期間に入社した社員のみ"
        '
        'optYuukyuOutputTaisho1
        '
        Me.optYuukyuOutputTaisho1.Checked = True
        Me.optYuukyuOutputTaisho1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuOutputTaisho1.Location = New System.Drawing.Point(122, 30)
        Me.optYuukyuOutputTaisho1.Name = "optYuukyuOutputTaisho1"
        Me.optYuukyuOutputTaisho1.Size = New System.Drawing.Size(93, 24)
        Me.optYuukyuOutputTaisho1.TabIndex = 2
        Me.optYuukyuOutputTaisho1.TabStop = True
        Me.optYuukyuOutputTaisho1.Text = "在職社員"
        '
        'optYuukyuOutputTaisho0
        '
        Me.optYuukyuOutputTaisho0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuOutputTaisho0.Location = New System.Drawing.Point(24, 30)
        Me.optYuukyuOutputTaisho0.Name = "optYuukyuOutputTaisho0"
        Me.optYuukyuOutputTaisho0.Size = New System.Drawing.Size(73, 24)
        Me.optYuukyuOutputTaisho0.TabIndex = 1
        Me.optYuukyuOutputTaisho0.Text = "全社員"
        '
        'frmNkyYukyuListOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbShutsuryokuTaishoShain)
        Me.Controls.Add(Me.gpbYuukyuChutoNyushaDate)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyYukyuListOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "年次有給休暇入力シート出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbYuukyuChutoNyushaDate, 0)
        Me.Controls.SetChildIndex(Me.gpbShutsuryokuTaishoShain, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbYuukyuChutoNyushaDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuChutoNyushaDate.ResumeLayout(False)
        CType(Me.gpbShutsuryokuTaishoShain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShutsuryokuTaishoShain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbYuukyuChutoNyushaDate As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbShutsuryokuTaishoShain As Framework.UI.JalnorexGroupBox
    Friend WithEvents optYuukyuOutputTaisho2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuOutputTaisho1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optYuukyuOutputTaisho0 As Framework.UI.JalnorexRadioButton
    Friend WithEvents txtYuukyuChutoNyushaDateTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblYuukyuChutoNyushaDate As Framework.UI.JalnorexLabel
    Friend WithEvents txtYuukyuChutoNyushaDateFrom As Framework.UI.JalnorexDateTimeEditor2
End Class

Partial Class frmNkyShainInfoOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbTekiyoYMD As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtTekiyoYMD As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbTekiyoYMD = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.txtTekiyoYMD = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbTekiyoYMD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTekiyoYMD.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(5, 140)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Size = New System.Drawing.Size(0, 0)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Size = New System.Drawing.Size(0, 0)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 170)
        '
        'uclFunction
        '
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbTekiyoYMD
        '
        Me.gpbTekiyoYMD.Controls.Add(Me.txtTekiyoYMD)
        Me.gpbTekiyoYMD.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbTekiyoYMD.HeaderAppearance = Appearance1
        Me.gpbTekiyoYMD.Location = New System.Drawing.Point(5, 200)
        Me.gpbTekiyoYMD.Name = "gpbTekiyoYMD"
        Me.gpbTekiyoYMD.Size = New System.Drawing.Size(480, 104)
        Me.gpbTekiyoYMD.TabIndex = 100
        Me.gpbTekiyoYMD.Text = "適用年月日"
        '
        'txtTekiyoYMD
        '
        Me.txtTekiyoYMD.Day = 0
        Me.txtTekiyoYMD.DefaultValue = New Date(CType(0, Long))
        Me.txtTekiyoYMD.Era = ""
        Me.txtTekiyoYMD.EraNumber = 0
        Me.txtTekiyoYMD.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTekiyoYMD.Location = New System.Drawing.Point(32, 44)
        Me.txtTekiyoYMD.Month = 0
        Me.txtTekiyoYMD.Name = "txtTekiyoYMD"
        Me.txtTekiyoYMD.Size = New System.Drawing.Size(184, 24)
        Me.txtTekiyoYMD.TabIndex = 1
        Me.txtTekiyoYMD.Value = New Date(CType(0, Long))
        Me.txtTekiyoYMD.Year = 0
        '
        'frmNkyShainInfoOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbTekiyoYMD)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShainInfoOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.TateDesign
        Me.Text = "社員情報一覧表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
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
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbTekiyoYMD, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbTekiyoYMD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTekiyoYMD.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmSanteiGeppenOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gpbSyuturyokuTyouhyou As Framework.UI.JalnorexGroupBox
    Friend WithEvents optSyuturyokuTyouhyou1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optSyuturyokuTyouhyou2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optSyuturyokuTyouhyou0 As Framework.UI.JalnorexRadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboKaishiym As Framework.UI.JalnorexComboEditor

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbSyuturyokuTyouhyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optSyuturyokuTyouhyou0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optSyuturyokuTyouhyou1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optSyuturyokuTyouhyou2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboKaishiym = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSyuturyokuTyouhyou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuTyouhyou.SuspendLayout()
        CType(Me.cboKaishiym, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(5, 144)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 144)
        Me.pnlPrintShurui.TabIndex = 8
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 168)
        Me.pnlDuplex.TabIndex = 9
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
        'gpbSyuturyokuTyouhyou
        '
        Me.gpbSyuturyokuTyouhyou.Controls.Add(Me.optSyuturyokuTyouhyou0)
        Me.gpbSyuturyokuTyouhyou.Controls.Add(Me.optSyuturyokuTyouhyou1)
        Me.gpbSyuturyokuTyouhyou.Controls.Add(Me.optSyuturyokuTyouhyou2)
        Me.gpbSyuturyokuTyouhyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuTyouhyou.HeaderAppearance = Appearance1
        Me.gpbSyuturyokuTyouhyou.Location = New System.Drawing.Point(5, 256)
        Me.gpbSyuturyokuTyouhyou.Name = "gpbSyuturyokuTyouhyou"
        Me.gpbSyuturyokuTyouhyou.Size = New System.Drawing.Size(480, 80)
        Me.gpbSyuturyokuTyouhyou.TabIndex = 6
        Me.gpbSyuturyokuTyouhyou.Text = "出力帳票の選択"
        '
        'optSyuturyokuTyouhyou0
        '
        Me.optSyuturyokuTyouhyou0.Checked = True
        Me.optSyuturyokuTyouhyou0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSyuturyokuTyouhyou0.Location = New System.Drawing.Point(48, 32)
        Me.optSyuturyokuTyouhyou0.Name = "optSyuturyokuTyouhyou0"
        Me.optSyuturyokuTyouhyou0.Size = New System.Drawing.Size(80, 32)
        Me.optSyuturyokuTyouhyou0.TabIndex = 5
        Me.optSyuturyokuTyouhyou0.TabStop = True
        Me.optSyuturyokuTyouhyou0.Text = "全員"
        '
        'optSyuturyokuTyouhyou1
        '
        Me.optSyuturyokuTyouhyou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSyuturyokuTyouhyou1.Location = New System.Drawing.Point(184, 32)
        Me.optSyuturyokuTyouhyou1.Name = "optSyuturyokuTyouhyou1"
        Me.optSyuturyokuTyouhyou1.Size = New System.Drawing.Size(80, 32)
        Me.optSyuturyokuTyouhyou1.TabIndex = 3
        Me.optSyuturyokuTyouhyou1.Text = "算定"
        '
        'optSyuturyokuTyouhyou2
        '
        Me.optSyuturyokuTyouhyou2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSyuturyokuTyouhyou2.Location = New System.Drawing.Point(320, 32)
        Me.optSyuturyokuTyouhyou2.Name = "optSyuturyokuTyouhyou2"
        Me.optSyuturyokuTyouhyou2.Size = New System.Drawing.Size(72, 32)
        Me.optSyuturyokuTyouhyou2.TabIndex = 4
        Me.optSyuturyokuTyouhyou2.Text = "月変"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!)
        Me.Label1.Location = New System.Drawing.Point(8, 224)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 24)
        Me.Label1.TabIndex = 401
        Me.Label1.Text = "算定開始年月："
        '
        'cboKaishiym
        '
        Me.cboKaishiym.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKaishiym.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKaishiym.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKaishiym.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKaishiym.Location = New System.Drawing.Point(128, 220)
        Me.cboKaishiym.MaxDropDownItems = 13
        Me.cboKaishiym.Name = "cboKaishiym"
        Me.cboKaishiym.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboKaishiym.Size = New System.Drawing.Size(128, 24)
        Me.cboKaishiym.TabIndex = 5
        Me.cboKaishiym.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKaishiym.Value = ""
        '
        'frmSanteiGeppenOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.cboKaishiym)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gpbSyuturyokuTyouhyou)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmSanteiGeppenOutput"
        Me.OutputOrderDirection = Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Horizontal
        Me.Text = "算定月変一覧表出力"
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
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuTyouhyou, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.cboKaishiym, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSyuturyokuTyouhyou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuTyouhyou.ResumeLayout(False)
        CType(Me.cboKaishiym, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

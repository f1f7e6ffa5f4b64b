<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmNkyKoyoMenjoOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim gpbTaishoAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim gpbJunjoAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim JalnorexGroupBox3Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbTaisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optTaishoThisYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTaishoAll = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbJunjo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optJunjoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optJunjoAge = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexGroupBox3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexRadioButton2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexRadioButton1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTaisho.SuspendLayout()
        CType(Me.gpbJunjo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJunjo.SuspendLayout()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Enabled = False
        Me.pnlOutput.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.TabIndex = 2
        '
        'uclFunction
        '
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbTaisho
        '
        Me.gpbTaisho.Controls.Add(Me.optTaishoThisYear)
        Me.gpbTaisho.Controls.Add(Me.optTaishoAll)
        Me.gpbTaisho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbTaishoAppearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbTaisho.HeaderAppearance = gpbTaishoAppearance1
        Me.gpbTaisho.Location = New System.Drawing.Point(5, 200)
        Me.gpbTaisho.Name = "gpbTaisho"
        Me.gpbTaisho.Size = New System.Drawing.Size(480, 80)
        Me.gpbTaisho.TabIndex = 3
        Me.gpbTaisho.Text = "出力対象"
        '
        'optTaishoThisYear
        '
        Me.optTaishoThisYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoThisYear.Location = New System.Drawing.Point(134, 32)
        Me.optTaishoThisYear.Name = "optTaishoThisYear"
        Me.optTaishoThisYear.Size = New System.Drawing.Size(270, 32)
        Me.optTaishoThisYear.TabIndex = 2
        Me.optTaishoThisYear.UseVisualStyleBackColor = False
        '
        'optTaishoAll
        '
        Me.optTaishoAll.Checked = True
        Me.optTaishoAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoAll.Location = New System.Drawing.Point(32, 32)
        Me.optTaishoAll.Name = "optTaishoAll"
        Me.optTaishoAll.Size = New System.Drawing.Size(80, 32)
        Me.optTaishoAll.TabIndex = 1
        Me.optTaishoAll.TabStop = True
        Me.optTaishoAll.Text = "すべて"
        Me.optTaishoAll.UseVisualStyleBackColor = False
        '
        'gpbJunjo
        '
        Me.gpbJunjo.Controls.Add(Me.optJunjoCode)
        Me.gpbJunjo.Controls.Add(Me.optJunjoAge)
        Me.gpbJunjo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbJunjoAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbJunjo.HeaderAppearance = gpbJunjoAppearance
        Me.gpbJunjo.Location = New System.Drawing.Point(5, 288)
        Me.gpbJunjo.Name = "gpbJunjo"
        Me.gpbJunjo.Size = New System.Drawing.Size(480, 80)
        Me.gpbJunjo.TabIndex = 4
        Me.gpbJunjo.Text = "出力順序"
        '
        'optJunjoCode
        '
        Me.optJunjoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJunjoCode.Location = New System.Drawing.Point(134, 32)
        Me.optJunjoCode.Name = "optJunjoCode"
        Me.optJunjoCode.Size = New System.Drawing.Size(120, 32)
        Me.optJunjoCode.TabIndex = 2
        Me.optJunjoCode.Text = "社員コード順"
        Me.optJunjoCode.UseVisualStyleBackColor = False
        '
        'optJunjoAge
        '
        Me.optJunjoAge.Checked = True
        Me.optJunjoAge.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJunjoAge.Location = New System.Drawing.Point(32, 32)
        Me.optJunjoAge.Name = "optJunjoAge"
        Me.optJunjoAge.Size = New System.Drawing.Size(80, 32)
        Me.optJunjoAge.TabIndex = 1
        Me.optJunjoAge.TabStop = True
        Me.optJunjoAge.Text = "年齢順"
        Me.optJunjoAge.UseVisualStyleBackColor = False
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        JalnorexGroupBox3Appearance.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = JalnorexGroupBox3Appearance
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(5, 288)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(480, 80)
        Me.JalnorexGroupBox3.TabIndex = 305
        Me.JalnorexGroupBox3.Text = "出力順序"
        '
        'JalnorexRadioButton2
        '
        Me.JalnorexRadioButton2.Checked = True
        Me.JalnorexRadioButton2.Location = New System.Drawing.Point(32, 32)
        Me.JalnorexRadioButton2.Name = "JalnorexRadioButton2"
        Me.JalnorexRadioButton2.Size = New System.Drawing.Size(80, 32)
        Me.JalnorexRadioButton2.TabIndex = 2
        Me.JalnorexRadioButton2.TabStop = True
        Me.JalnorexRadioButton2.Text = "すべて"
        Me.JalnorexRadioButton2.UseVisualStyleBackColor = True
        '
        'JalnorexRadioButton1
        '
        Me.JalnorexRadioButton1.Location = New System.Drawing.Point(134, 32)
        Me.JalnorexRadioButton1.Name = "JalnorexRadioButton1"
        Me.JalnorexRadioButton1.Size = New System.Drawing.Size(240, 32)
        Me.JalnorexRadioButton1.TabIndex = 3
        Me.JalnorexRadioButton1.Text = "　　　年4月から免除される社員のみ"
        Me.JalnorexRadioButton1.UseVisualStyleBackColor = True
        '
        'JalnorexLabel1
        '
        Me.JalnorexLabel1.Location = New System.Drawing.Point(149, 32)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(48, 24)
        Me.JalnorexLabel1.TabIndex = 2
        Me.JalnorexLabel1.Text = "平成26"
        '
        'frmNkyKoyoMenjoOutput
        '
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbJunjo)
        Me.Controls.Add(Me.gpbTaisho)
        Me.Name = "frmNkyKoyoMenjoOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Desc
        Me.Text = "雇用保険徴収・免除一覧表出力"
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
        Me.Controls.SetChildIndex(Me.gpbTaisho, 0)
        Me.Controls.SetChildIndex(Me.gpbJunjo, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTaisho.ResumeLayout(False)
        CType(Me.gpbJunjo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJunjo.ResumeLayout(False)
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpbTaisho As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbJunjo As Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexGroupBox3 As Framework.UI.JalnorexGroupBox
    Friend WithEvents optTaishoAll As Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoThisYear As Framework.UI.JalnorexRadioButton
    Friend WithEvents optJunjoCode As Framework.UI.JalnorexRadioButton
    Friend WithEvents optJunjoAge As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexRadioButton2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexRadioButton1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexLabel1 As Framework.UI.JalnorexLabel

End Class

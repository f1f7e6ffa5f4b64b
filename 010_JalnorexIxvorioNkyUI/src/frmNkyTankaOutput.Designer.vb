<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyTankaOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboKoyou As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSyuturyokuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSyuturyokuBiIn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbSyuturyokuBiIn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents txtSyuturyokuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSyuturyokuBiIn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSyuturyokuBi As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyou As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKoyou As Framework.UI.JalnorexGroupBox
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbKoyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboKoyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyou = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtSyuturyokuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSyuturyokuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuBiIn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblSyuturyokuBiIn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuBiIn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbKoyou, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKoyou.SuspendLayout()
        CType(Me.cboKoyou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuBi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuBi.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 144)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(4, 168)
        '
        'uclFunction
        '
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbKoyou
        '
        Me.gpbKoyou.Controls.Add(Me.cboKoyou)
        Me.gpbKoyou.Controls.Add(Me.lblKoyou)
        Me.gpbKoyou.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbKoyou.HeaderAppearance = Appearance1
        Me.gpbKoyou.Location = New System.Drawing.Point(5, 320)
        Me.gpbKoyou.Name = "gpbKoyou"
        Me.gpbKoyou.Size = New System.Drawing.Size(480, 88)
        Me.gpbKoyou.TabIndex = 101
        Me.gpbKoyou.Text = "出力形式"
        '
        'cboKoyou
        '
        Me.cboKoyou.ControlEffect = GrapeCity.Win.Input.ControlEffect.MouseEnter
        Me.cboKoyou.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyou.Location = New System.Drawing.Point(120, 32)
        Me.cboKoyou.Name = "cboKoyou"
        Me.cboKoyou.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.ShiftEnter})
        Me.cboKoyou.Size = New System.Drawing.Size(144, 24)
        Me.cboKoyou.TabIndex = 1
        Me.cboKoyou.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyou.Value = ""
        '
        'lblKoyou
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKoyou.Appearance = Appearance17
        Me.lblKoyou.JustifyFull = True
        Me.lblKoyou.Location = New System.Drawing.Point(8, 32)
        Me.lblKoyou.Name = "lblKoyou"
        Me.lblKoyou.Size = New System.Drawing.Size(104, 24)
        Me.lblKoyou.TabIndex = 0
        Me.lblKoyou.Text = "雇用区分："
        '
        'gpbSyuturyokuBi
        '
        Me.gpbSyuturyokuBi.Controls.Add(Me.txtSyuturyokuBi)
        Me.gpbSyuturyokuBi.Controls.Add(Me.lblSyuturyokuBi)
        Me.gpbSyuturyokuBi.Controls.Add(Me.gpbSyuturyokuBiIn1)
        Me.gpbSyuturyokuBi.Controls.Add(Me.lblSyuturyokuBiIn)
        Me.gpbSyuturyokuBi.Controls.Add(Me.gpbSyuturyokuBiIn2)
        Me.gpbSyuturyokuBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance21.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuBi.HeaderAppearance = Appearance21
        Me.gpbSyuturyokuBi.Location = New System.Drawing.Point(5, 200)
        Me.gpbSyuturyokuBi.Name = "gpbSyuturyokuBi"
        Me.gpbSyuturyokuBi.Size = New System.Drawing.Size(480, 112)
        Me.gpbSyuturyokuBi.TabIndex = 100
        Me.gpbSyuturyokuBi.Text = "出力日"
        '
        'txtSyuturyokuBi
        '
        Me.txtSyuturyokuBi.Day = 0
        Me.txtSyuturyokuBi.DefaultValue = New Date(CType(0, Long))
        Me.txtSyuturyokuBi.Era = ""
        Me.txtSyuturyokuBi.EraNumber = CType(0, Short)
        Me.txtSyuturyokuBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSyuturyokuBi.Location = New System.Drawing.Point(120, 64)
        Me.txtSyuturyokuBi.Month = 0
        Me.txtSyuturyokuBi.Name = "txtSyuturyokuBi"
        Me.txtSyuturyokuBi.Size = New System.Drawing.Size(190, 24)
        Me.txtSyuturyokuBi.TabIndex = 5
        Me.txtSyuturyokuBi.Value = New Date(CType(0, Long))
        Me.txtSyuturyokuBi.Year = CType(0, Short)
        '
        'lblSyuturyokuBi
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblSyuturyokuBi.Appearance = Appearance18
        Me.lblSyuturyokuBi.JustifyFull = True
        Me.lblSyuturyokuBi.Location = New System.Drawing.Point(8, 64)
        Me.lblSyuturyokuBi.Name = "lblSyuturyokuBi"
        Me.lblSyuturyokuBi.Size = New System.Drawing.Size(104, 24)
        Me.lblSyuturyokuBi.TabIndex = 2
        Me.lblSyuturyokuBi.Text = "出力日："
        '
        'gpbSyuturyokuBiIn1
        '
        Me.gpbSyuturyokuBiIn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gpbSyuturyokuBiIn1.Location = New System.Drawing.Point(120, 32)
        Me.gpbSyuturyokuBiIn1.Name = "gpbSyuturyokuBiIn1"
        Me.gpbSyuturyokuBiIn1.Size = New System.Drawing.Size(64, 24)
        Me.gpbSyuturyokuBiIn1.TabIndex = 3
        Me.gpbSyuturyokuBiIn1.TabStop = True
        Me.gpbSyuturyokuBiIn1.Text = "する"
        '
        'lblSyuturyokuBiIn
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblSyuturyokuBiIn.Appearance = Appearance22
        Me.lblSyuturyokuBiIn.JustifyFull = True
        Me.lblSyuturyokuBiIn.Location = New System.Drawing.Point(8, 32)
        Me.lblSyuturyokuBiIn.Name = "lblSyuturyokuBiIn"
        Me.lblSyuturyokuBiIn.Size = New System.Drawing.Size(104, 24)
        Me.lblSyuturyokuBiIn.TabIndex = 2
        Me.lblSyuturyokuBiIn.Text = "出力日を印字："
        '
        'gpbSyuturyokuBiIn2
        '
        Me.gpbSyuturyokuBiIn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.gpbSyuturyokuBiIn2.Location = New System.Drawing.Point(192, 32)
        Me.gpbSyuturyokuBiIn2.Name = "gpbSyuturyokuBiIn2"
        Me.gpbSyuturyokuBiIn2.Size = New System.Drawing.Size(72, 24)
        Me.gpbSyuturyokuBiIn2.TabIndex = 4
        Me.gpbSyuturyokuBiIn2.Text = "しない"
        '
        'frmNkyTankaOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbKoyou)
        Me.Controls.Add(Me.gpbSyuturyokuBi)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyTankaOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Row
        Me.Text = "単価・手当・控除一覧表"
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
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuBi, 0)
        Me.Controls.SetChildIndex(Me.gpbKoyou, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbKoyou, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKoyou.ResumeLayout(False)
        CType(Me.cboKoyou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuBi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuBi.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

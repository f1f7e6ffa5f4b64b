<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyJuminzeiOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance2 = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSyuturyokuKeisiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optInsatuSyurui2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optInsatuSyurui1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblInsatuSyurui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSityousonTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSityousonFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblSityouson = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuHanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.cboSityousonTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSityousonFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuHanni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuHanni.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Enabled = False
        Me.pnlOutput.TabIndex = 11
        Me.pnlOutput.Visible = False
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.TabIndex = 200
        '
        'optPreview
        '
        Me.optPreview.TabIndex = 2
        '
        'optExcel
        '
        Me.optExcel.TabIndex = 4
        '
        'optPrintOut
        '
        Me.optPrintOut.TabIndex = 1
        '
        'optPdf
        '
        Me.optPdf.TabIndex = 3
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
        '
        'uclFunction
        '
        Me.uclFunction.F10Enabled = False
        Me.uclFunction.F11Enabled = False
        Me.uclFunction.F6Enabled = False
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.optInsatuSyurui2)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.optInsatuSyurui1)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblInsatuSyurui)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance1
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 288)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 80)
        Me.gpbSyuturyokuKeisiki.TabIndex = 101
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'optInsatuSyurui2
        '
        Me.optInsatuSyurui2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optInsatuSyurui2.Location = New System.Drawing.Point(256, 32)
        Me.optInsatuSyurui2.Name = "optInsatuSyurui2"
        Me.optInsatuSyurui2.Size = New System.Drawing.Size(136, 24)
        Me.optInsatuSyurui2.TabIndex = 7
        Me.optInsatuSyurui2.Text = "個人＋納付先計"
        '
        'optInsatuSyurui1
        '
        Me.optInsatuSyurui1.Checked = True
        Me.optInsatuSyurui1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optInsatuSyurui1.Location = New System.Drawing.Point(136, 32)
        Me.optInsatuSyurui1.Name = "optInsatuSyurui1"
        Me.optInsatuSyurui1.Size = New System.Drawing.Size(120, 24)
        Me.optInsatuSyurui1.TabIndex = 6
        Me.optInsatuSyurui1.TabStop = True
        Me.optInsatuSyurui1.Text = "納付先計のみ"
        '
        'lblInsatuSyurui
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblInsatuSyurui.Appearance = Appearance2
        Me.lblInsatuSyurui.JustifyFull = True
        Me.lblInsatuSyurui.Location = New System.Drawing.Point(8, 32)
        Me.lblInsatuSyurui.Name = "lblInsatuSyurui"
        Me.lblInsatuSyurui.Size = New System.Drawing.Size(120, 24)
        Me.lblInsatuSyurui.TabIndex = 0
        Me.lblInsatuSyurui.Text = "出力種類："
        '
        'cboSityousonTo
        '
        Me.cboSityousonTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSityousonTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSityousonTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSityousonTo.Location = New System.Drawing.Point(256, 64)
        Me.cboSityousonTo.MaxDropDownItems = 20
        Me.cboSityousonTo.Name = "cboSityousonTo"
        Me.cboSityousonTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSityousonTo.Size = New System.Drawing.Size(200, 24)
        Me.cboSityousonTo.TabIndex = 9
        Me.cboSityousonTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSityousonTo.Value = ""
        '
        'JalnorexLabel1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance3
        Me.JalnorexLabel1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel1.Location = New System.Drawing.Point(232, 64)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(20, 24)
        Me.JalnorexLabel1.TabIndex = 8
        Me.JalnorexLabel1.Text = "～"
        '
        'cboSityousonFrom
        '
        Me.cboSityousonFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSityousonFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSityousonFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSityousonFrom.Location = New System.Drawing.Point(32, 64)
        Me.cboSityousonFrom.MaxDropDownItems = 20
        Me.cboSityousonFrom.Name = "cboSityousonFrom"
        Me.cboSityousonFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSityousonFrom.Size = New System.Drawing.Size(200, 24)
        Me.cboSityousonFrom.TabIndex = 8
        Me.cboSityousonFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSityousonFrom.Value = ""
        '
        'lblSityouson
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblSityouson.Appearance = Appearance4
        Me.lblSityouson.JustifyFull = True
        Me.lblSityouson.Location = New System.Drawing.Point(8, 32)
        Me.lblSityouson.Name = "lblSityouson"
        Me.lblSityouson.Size = New System.Drawing.Size(120, 24)
        Me.lblSityouson.TabIndex = 6
        Me.lblSityouson.Text = "市町村コード："
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance5
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 80)
        Me.gpbSikyuugetu.TabIndex = 100
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(88, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyuugetu.TabIndex = 5
        Me.cboSikyuugetu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSikyuugetu.Value = ""
        '
        'lblSikyuugetu
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance6
        Me.lblSikyuugetu.JustifyFull = True
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuugetu.TabIndex = 0
        Me.lblSikyuugetu.Text = "支給月："
        '
        'gpbSyuturyokuHanni
        '
        Me.gpbSyuturyokuHanni.Controls.Add(Me.cboSityousonTo)
        Me.gpbSyuturyokuHanni.Controls.Add(Me.JalnorexLabel1)
        Me.gpbSyuturyokuHanni.Controls.Add(Me.cboSityousonFrom)
        Me.gpbSyuturyokuHanni.Controls.Add(Me.lblSityouson)
        Me.gpbSyuturyokuHanni.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuHanni.HeaderAppearance = Appearance7
        Me.gpbSyuturyokuHanni.Location = New System.Drawing.Point(5, 376)
        Me.gpbSyuturyokuHanni.Name = "gpbSyuturyokuHanni"
        Me.gpbSyuturyokuHanni.Size = New System.Drawing.Size(480, 120)
        Me.gpbSyuturyokuHanni.TabIndex = 102
        Me.gpbSyuturyokuHanni.Text = "出力範囲"
        '
        'frmNkyJuminzeiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.Controls.Add(Me.gpbSyuturyokuHanni)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyJuminzeiOutput"
        Me.OutputOrderDirection = CType(1, Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.Text = "徴収住民税一覧表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuHanni, 0)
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
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.cboSityousonTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSityousonFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuHanni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuHanni.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents JalnorexLabel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbSyuturyokuKeisiki As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSityousonTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboSityousonFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents optInsatuSyurui2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optInsatuSyurui1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbSikyuugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSyuturyokuHanni As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSikyuugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblInsatuSyurui As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSityouson As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

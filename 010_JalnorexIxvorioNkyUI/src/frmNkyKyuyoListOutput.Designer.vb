Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Report.Engine

Partial Class frmNkyKyuyoListOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '必須 Windows フォーム デザイナによって必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbSikyuugetu As JalnorexGroupBox
    Friend WithEvents gpbSyuturyokuZyun As JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As JalnorexComboEditor
    Friend WithEvents lblSyuukeiTanni As JalnorexLabel
    Friend WithEvents lblSyuukeiKoumokuNomi As JalnorexLabel
    Friend WithEvents lblSyuukeiTanniGai As JalnorexLabel
    Friend WithEvents lblGokeigyu As JalnorexLabel
    Friend WithEvents lblSikyuugetu As JalnorexLabel
    Friend WithEvents lblSyuukeiTanniLabel As JalnorexLabel
    Friend WithEvents lblGokeigyuLabel As JalnorexLabel
    Friend WithEvents lblSyuukeiKoumokuNomiLabel As JalnorexLabel
    Friend WithEvents lblSyuukeiTanniGaiLabel As JalnorexLabel
    Friend WithEvents lblListOutputStyle As JalnorexLabel
    Friend WithEvents lblShikyubi As JalnorexLabel
    Friend WithEvents txtShikyubiFrom As JalnorexDateTimeEditor2
    Friend WithEvents txtSikyuubiFrom As JalnorexDateTimeEditor2
    Friend WithEvents lblShikyubiKara As JalnorexLabel
    Friend WithEvents txtShikyubiTo As JalnorexDateTimeEditor2
    Friend WithEvents lblKigou1 As JalnorexLabel
    Friend WithEvents JalnorexDateTimeEditor21 As JalnorexDateTimeEditor2
    Friend WithEvents lblListOutputStyleLabel As JalnorexLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSikyuugetu = New JalnorexGroupBox()
        Me.txtShikyubiTo = New JalnorexDateTimeEditor2()
        Me.lblShikyubiKara = New JalnorexLabel()
        Me.txtShikyubiFrom = New JalnorexDateTimeEditor2()
        Me.lblShikyubi = New JalnorexLabel()
        Me.cboSikyuugetu = New JalnorexComboEditor()
        Me.lblSikyuugetu = New JalnorexLabel()
        Me.gpbSyuturyokuZyun = New JalnorexGroupBox()
        Me.lblListOutputStyle = New JalnorexLabel()
        Me.lblListOutputStyleLabel = New JalnorexLabel()
        Me.lblGokeigyu = New JalnorexLabel()
        Me.lblGokeigyuLabel = New JalnorexLabel()
        Me.lblSyuukeiTanniGai = New JalnorexLabel()
        Me.lblSyuukeiKoumokuNomi = New JalnorexLabel()
        Me.lblSyuukeiTanni = New JalnorexLabel()
        Me.lblSyuukeiTanniLabel = New JalnorexLabel()
        Me.lblSyuukeiKoumokuNomiLabel = New JalnorexLabel()
        Me.lblSyuukeiTanniGaiLabel = New JalnorexLabel()
        Me.txtSikyuubiFrom = New JalnorexDateTimeEditor2()
        Me.lblKigou1 = New JalnorexLabel()
        Me.JalnorexDateTimeEditor21 = New JalnorexDateTimeEditor2()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuZyun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuZyun.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.TabStop = False
        Me.pnlPrintShurui.Visible = False
        '
        'optSimplex
        '
        Me.optSimplex.TabStop = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.TabStop = False
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        '
        'uclFunction
        '
        Me.uclFunction.F6KeyText = "出力様式"
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.Controls.Add(Me.txtShikyubiTo)
        Me.gpbSikyuugetu.Controls.Add(Me.lblShikyubiKara)
        Me.gpbSikyuugetu.Controls.Add(Me.txtShikyubiFrom)
        Me.gpbSikyuugetu.Controls.Add(Me.lblShikyubi)
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance1
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 104)
        Me.gpbSikyuugetu.TabIndex = 100
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'txtShikyubiTo
        '
        Me.txtShikyubiTo.Day = 0
        Me.txtShikyubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtShikyubiTo.Era = ""
        Me.txtShikyubiTo.EraNumber = 0
        Me.txtShikyubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtShikyubiTo.Month = 0
        Me.txtShikyubiTo.Name = "txtShikyubiTo"
        Me.txtShikyubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtShikyubiTo.TabIndex = 3
        Me.txtShikyubiTo.Value = New Date(CType(0, Long))
        Me.txtShikyubiTo.Year = 0
        '
        'lblShikyubiKara
        '
        Me.lblShikyubiKara.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiKara.Location = New System.Drawing.Point(267, 69)
        Me.lblShikyubiKara.Name = "lblShikyubiKara"
        Me.lblShikyubiKara.Size = New System.Drawing.Size(20, 16)
        Me.lblShikyubiKara.TabIndex = 17
        Me.lblShikyubiKara.Text = "～"
        '
        'txtShikyubiFrom
        '
        Me.txtShikyubiFrom.Day = 0
        Me.txtShikyubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtShikyubiFrom.Era = ""
        Me.txtShikyubiFrom.EraNumber = 0
        Me.txtShikyubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtShikyubiFrom.Month = 0
        Me.txtShikyubiFrom.Name = "txtShikyubiFrom"
        Me.txtShikyubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtShikyubiFrom.TabIndex = 2
        Me.txtShikyubiFrom.Value = New Date(CType(0, Long))
        Me.txtShikyubiFrom.Year = 0
        '
        'lblShikyubi
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShikyubi.Appearance = Appearance2
        Me.lblShikyubi.JustifyFull = True
        Me.lblShikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblShikyubi.Name = "lblShikyubi"
        Me.lblShikyubi.Size = New System.Drawing.Size(72, 24)
        Me.lblShikyubi.TabIndex = 2
        Me.lblShikyubi.Text = "支給日："
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyuugetu.TabIndex = 1
        Me.cboSikyuugetu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSikyuugetu.Value = ""
        '
        'lblSikyuugetu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance3
        Me.lblSikyuugetu.JustifyFull = True
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuugetu.TabIndex = 0
        Me.lblSikyuugetu.Text = "支給月："
        '
        'gpbSyuturyokuZyun
        '
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblListOutputStyle)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblListOutputStyleLabel)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblGokeigyu)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblGokeigyuLabel)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiTanniGai)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiKoumokuNomi)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiTanni)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiTanniLabel)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiKoumokuNomiLabel)
        Me.gpbSyuturyokuZyun.Controls.Add(Me.lblSyuukeiTanniGaiLabel)
        Me.gpbSyuturyokuZyun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuZyun.HeaderAppearance = Appearance4
        Me.gpbSyuturyokuZyun.Location = New System.Drawing.Point(5, 312)
        Me.gpbSyuturyokuZyun.Name = "gpbSyuturyokuZyun"
        Me.gpbSyuturyokuZyun.Size = New System.Drawing.Size(480, 188)
        Me.gpbSyuturyokuZyun.TabIndex = 101
        Me.gpbSyuturyokuZyun.Text = "出力形式"
        '
        'lblListOutputStyle
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblListOutputStyle.Appearance = Appearance5
        Me.lblListOutputStyle.Location = New System.Drawing.Point(192, 24)
        Me.lblListOutputStyle.Name = "lblListOutputStyle"
        Me.lblListOutputStyle.Size = New System.Drawing.Size(202, 24)
        Me.lblListOutputStyle.TabIndex = 1
        Me.lblListOutputStyle.Text = "レイアウト指定様式"
        '
        'lblListOutputStyleLabel
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblListOutputStyleLabel.Appearance = Appearance6
        Me.lblListOutputStyleLabel.JustifyFull = True
        Me.lblListOutputStyleLabel.Location = New System.Drawing.Point(8, 24)
        Me.lblListOutputStyleLabel.Name = "lblListOutputStyleLabel"
        Me.lblListOutputStyleLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblListOutputStyleLabel.TabIndex = 1
        Me.lblListOutputStyleLabel.Text = "給与一覧表様式："
        '
        'lblGokeigyu
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGokeigyu.Appearance = Appearance7
        Me.lblGokeigyu.Location = New System.Drawing.Point(192, 152)
        Me.lblGokeigyu.Name = "lblGokeigyu"
        Me.lblGokeigyu.Size = New System.Drawing.Size(114, 24)
        Me.lblGokeigyu.TabIndex = 14
        Me.lblGokeigyu.Text = "しない"
        '
        'lblGokeigyuLabel
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblGokeigyuLabel.Appearance = Appearance8
        Me.lblGokeigyuLabel.JustifyFull = True
        Me.lblGokeigyuLabel.Location = New System.Drawing.Point(8, 152)
        Me.lblGokeigyuLabel.Name = "lblGokeigyuLabel"
        Me.lblGokeigyuLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblGokeigyuLabel.TabIndex = 13
        Me.lblGokeigyuLabel.Text = "合計行の網掛け："
        '
        'lblSyuukeiTanniGai
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblSyuukeiTanniGai.Appearance = Appearance9
        Me.lblSyuukeiTanniGai.Location = New System.Drawing.Point(192, 120)
        Me.lblSyuukeiTanniGai.Name = "lblSyuukeiTanniGai"
        Me.lblSyuukeiTanniGai.Size = New System.Drawing.Size(114, 24)
        Me.lblSyuukeiTanniGai.TabIndex = 12
        Me.lblSyuukeiTanniGai.Text = "する"
        '
        'lblSyuukeiKoumokuNomi
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblSyuukeiKoumokuNomi.Appearance = Appearance10
        Me.lblSyuukeiKoumokuNomi.Location = New System.Drawing.Point(192, 88)
        Me.lblSyuukeiKoumokuNomi.Name = "lblSyuukeiKoumokuNomi"
        Me.lblSyuukeiKoumokuNomi.Size = New System.Drawing.Size(114, 24)
        Me.lblSyuukeiKoumokuNomi.TabIndex = 11
        Me.lblSyuukeiKoumokuNomi.Text = "する"
        '
        'lblSyuukeiTanni
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSyuukeiTanni.Appearance = Appearance11
        Me.lblSyuukeiTanni.Location = New System.Drawing.Point(192, 56)
        Me.lblSyuukeiTanni.Name = "lblSyuukeiTanni"
        Me.lblSyuukeiTanni.Size = New System.Drawing.Size(202, 24)
        Me.lblSyuukeiTanni.TabIndex = 10
        Me.lblSyuukeiTanni.Text = "部課"
        '
        'lblSyuukeiTanniLabel
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblSyuukeiTanniLabel.Appearance = Appearance12
        Me.lblSyuukeiTanniLabel.JustifyFull = True
        Me.lblSyuukeiTanniLabel.Location = New System.Drawing.Point(8, 56)
        Me.lblSyuukeiTanniLabel.Name = "lblSyuukeiTanniLabel"
        Me.lblSyuukeiTanniLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblSyuukeiTanniLabel.TabIndex = 1
        Me.lblSyuukeiTanniLabel.Text = "集計単位："
        '
        'lblSyuukeiKoumokuNomiLabel
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblSyuukeiKoumokuNomiLabel.Appearance = Appearance13
        Me.lblSyuukeiKoumokuNomiLabel.JustifyFull = True
        Me.lblSyuukeiKoumokuNomiLabel.Location = New System.Drawing.Point(8, 88)
        Me.lblSyuukeiKoumokuNomiLabel.Name = "lblSyuukeiKoumokuNomiLabel"
        Me.lblSyuukeiKoumokuNomiLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblSyuukeiKoumokuNomiLabel.TabIndex = 5
        Me.lblSyuukeiKoumokuNomiLabel.Text = "集計項目（合計）のみ出力："
        '
        'lblSyuukeiTanniGaiLabel
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSyuukeiTanniGaiLabel.Appearance = Appearance14
        Me.lblSyuukeiTanniGaiLabel.JustifyFull = True
        Me.lblSyuukeiTanniGaiLabel.Location = New System.Drawing.Point(8, 120)
        Me.lblSyuukeiTanniGaiLabel.Name = "lblSyuukeiTanniGaiLabel"
        Me.lblSyuukeiTanniGaiLabel.Size = New System.Drawing.Size(176, 24)
        Me.lblSyuukeiTanniGaiLabel.TabIndex = 6
        Me.lblSyuukeiTanniGaiLabel.Text = "集計単位で改ページ："
        '
        'txtSikyuubiFrom
        '
        Me.txtSikyuubiFrom.Day = 0
        Me.txtSikyuubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Era = ""
        Me.txtSikyuubiFrom.EraNumber = 0
        Me.txtSikyuubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyuubiFrom.Location = New System.Drawing.Point(88, 64)
        Me.txtSikyuubiFrom.Month = 0
        Me.txtSikyuubiFrom.Name = "txtSikyuubiFrom"
        Me.txtSikyuubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiFrom.TabIndex = 4
        Me.txtSikyuubiFrom.Value = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Year = 0
        '
        'lblKigou1
        '
        Me.lblKigou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigou1.Location = New System.Drawing.Point(267, 69)
        Me.lblKigou1.Name = "lblKigou1"
        Me.lblKigou1.Size = New System.Drawing.Size(20, 16)
        Me.lblKigou1.TabIndex = 17
        Me.lblKigou1.Text = "～"
        '
        'JalnorexDateTimeEditor21
        '
        Me.JalnorexDateTimeEditor21.Day = 0
        Me.JalnorexDateTimeEditor21.DefaultValue = New Date(CType(0, Long))
        Me.JalnorexDateTimeEditor21.Era = ""
        Me.JalnorexDateTimeEditor21.EraNumber = 0
        Me.JalnorexDateTimeEditor21.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexDateTimeEditor21.Location = New System.Drawing.Point(288, 64)
        Me.JalnorexDateTimeEditor21.Month = 0
        Me.JalnorexDateTimeEditor21.Name = "JalnorexDateTimeEditor21"
        Me.JalnorexDateTimeEditor21.Size = New System.Drawing.Size(184, 24)
        Me.JalnorexDateTimeEditor21.TabIndex = 18
        Me.JalnorexDateTimeEditor21.Value = New Date(CType(0, Long))
        Me.JalnorexDateTimeEditor21.Year = 0
        '
        'frmNkyKyuyoListOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbSyuturyokuZyun)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyKyuyoListOutput"
        Me.OutputOrderDirection = frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "給与一覧表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuZyun, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuZyun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuZyun.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

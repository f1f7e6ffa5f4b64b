Partial Class frmNkyKinshuOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbSikyugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKobetuSikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboSikyugetu As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexLabel27 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtSikyuubiTo As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtSikyuubiFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbTaisho As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optTaishoAll As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoGenkin As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoFurikomi As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblFurikomiChui2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomiChui1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbSikyugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexLabel27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSikyuubiTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtSikyuubiFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblKobetuSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblSikyugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTaisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optTaishoFurikomi = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTaishoGenkin = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTaishoAll = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblFurikomiChui2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFurikomiChui1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyugetu.SuspendLayout()
        CType(Me.cboSikyugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTaisho.SuspendLayout()
        Me.SuspendLayout()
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
        'gpbSikyugetu
        '
        Me.gpbSikyugetu.Controls.Add(Me.JalnorexLabel27)
        Me.gpbSikyugetu.Controls.Add(Me.txtSikyuubiTo)
        Me.gpbSikyugetu.Controls.Add(Me.txtSikyuubiFrom)
        Me.gpbSikyugetu.Controls.Add(Me.lblKobetuSikyu)
        Me.gpbSikyugetu.Controls.Add(Me.cboSikyugetu)
        Me.gpbSikyugetu.Controls.Add(Me.lblSikyugetu)
        Me.gpbSikyugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyugetu.HeaderAppearance = Appearance2
        Me.gpbSikyugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyugetu.Name = "gpbSikyugetu"
        Me.gpbSikyugetu.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyugetu.TabIndex = 5
        Me.gpbSikyugetu.Text = "支給月"
        '
        'JalnorexLabel27
        '
        Me.JalnorexLabel27.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel27.Location = New System.Drawing.Point(266, 68)
        Me.JalnorexLabel27.Name = "JalnorexLabel27"
        Me.JalnorexLabel27.Size = New System.Drawing.Size(20, 16)
        Me.JalnorexLabel27.TabIndex = 19
        Me.JalnorexLabel27.Text = "～"
        '
        'txtSikyuubiTo
        '
        Me.txtSikyuubiTo.Day = 0
        Me.txtSikyuubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtSikyuubiTo.Era = ""
        Me.txtSikyuubiTo.EraNumber = 0
        Me.txtSikyuubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyuubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtSikyuubiTo.Month = 0
        Me.txtSikyuubiTo.Name = "txtSikyuubiTo"
        Me.txtSikyuubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiTo.TabIndex = 18
        Me.txtSikyuubiTo.Value = New Date(CType(0, Long))
        Me.txtSikyuubiTo.Year = 0
        '
        'txtSikyuubiFrom
        '
        Me.txtSikyuubiFrom.Day = 0
        Me.txtSikyuubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Era = ""
        Me.txtSikyuubiFrom.EraNumber = 0
        Me.txtSikyuubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyuubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtSikyuubiFrom.Month = 0
        Me.txtSikyuubiFrom.Name = "txtSikyuubiFrom"
        Me.txtSikyuubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiFrom.TabIndex = 17
        Me.txtSikyuubiFrom.Value = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Year = 0
        '
        'lblKobetuSikyu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyu.Appearance = Appearance3
        Me.lblKobetuSikyu.JustifyFull = True
        Me.lblKobetuSikyu.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetuSikyu.Name = "lblKobetuSikyu"
        Me.lblKobetuSikyu.Size = New System.Drawing.Size(72, 24)
        Me.lblKobetuSikyu.TabIndex = 2
        Me.lblKobetuSikyu.Text = "支給日："
        '
        'cboSikyugetu
        '
        Me.cboSikyugetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Etched
        Me.cboSikyugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyugetu.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyugetu.MaxDropDownItems = 12
        Me.cboSikyugetu.Name = "cboSikyugetu"
        Me.cboSikyugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSikyugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyugetu.TabIndex = 1
        Me.cboSikyugetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboSikyugetu.Value = ""
        '
        'lblSikyugetu
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblSikyugetu.Appearance = Appearance4
        Me.lblSikyugetu.JustifyFull = True
        Me.lblSikyugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyugetu.Name = "lblSikyugetu"
        Me.lblSikyugetu.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyugetu.TabIndex = 0
        Me.lblSikyugetu.Text = "支給月："
        '
        'gpbTaisho
        '
        Me.gpbTaisho.Controls.Add(Me.optTaishoFurikomi)
        Me.gpbTaisho.Controls.Add(Me.optTaishoGenkin)
        Me.gpbTaisho.Controls.Add(Me.optTaishoAll)
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbTaisho.HeaderAppearance = Appearance5
        Me.gpbTaisho.Location = New System.Drawing.Point(5, 312)
        Me.gpbTaisho.Name = "gpbTaisho"
        Me.gpbTaisho.Size = New System.Drawing.Size(480, 56)
        Me.gpbTaisho.TabIndex = 6
        Me.gpbTaisho.Text = "出力対象社員の選択"
        '
        'optTaishoFurikomi
        '
        Me.optTaishoFurikomi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoFurikomi.Location = New System.Drawing.Point(264, 16)
        Me.optTaishoFurikomi.Name = "optTaishoFurikomi"
        Me.optTaishoFurikomi.Size = New System.Drawing.Size(120, 32)
        Me.optTaishoFurikomi.TabIndex = 3
        Me.optTaishoFurikomi.Text = "振込支給者のみ"
        '
        'optTaishoGenkin
        '
        Me.optTaishoGenkin.Checked = True
        Me.optTaishoGenkin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoGenkin.Location = New System.Drawing.Point(128, 16)
        Me.optTaishoGenkin.Name = "optTaishoGenkin"
        Me.optTaishoGenkin.Size = New System.Drawing.Size(120, 32)
        Me.optTaishoGenkin.TabIndex = 2
        Me.optTaishoGenkin.TabStop = True
        Me.optTaishoGenkin.Text = "現金支給者のみ"
        '
        'optTaishoAll
        '
        Me.optTaishoAll.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoAll.Location = New System.Drawing.Point(28, 16)
        Me.optTaishoAll.Name = "optTaishoAll"
        Me.optTaishoAll.Size = New System.Drawing.Size(64, 32)
        Me.optTaishoAll.TabIndex = 1
        Me.optTaishoAll.Text = "全社員"
        '
        'lblFurikomiChui2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblFurikomiChui2.Appearance = Appearance6
        Me.lblFurikomiChui2.Location = New System.Drawing.Point(32, 408)
        Me.lblFurikomiChui2.Name = "lblFurikomiChui2"
        Me.lblFurikomiChui2.Size = New System.Drawing.Size(368, 24)
        Me.lblFurikomiChui2.TabIndex = 309
        Me.lblFurikomiChui2.Text = "出力されます。現金支給と振込支給が重複しないようにご注意ください。"
        '
        'lblFurikomiChui1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblFurikomiChui1.Appearance = Appearance7
        Me.lblFurikomiChui1.Location = New System.Drawing.Point(32, 384)
        Me.lblFurikomiChui1.Name = "lblFurikomiChui1"
        Me.lblFurikomiChui1.Size = New System.Drawing.Size(432, 24)
        Me.lblFurikomiChui1.TabIndex = 308
        Me.lblFurikomiChui1.Text = "全社員を選択した場合は、社員情報【基本情報】の「支払区分」が""振込""の社員も"
        '
        'frmNkyKinshuOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblFurikomiChui2)
        Me.Controls.Add(Me.lblFurikomiChui1)
        Me.Controls.Add(Me.gpbTaisho)
        Me.Controls.Add(Me.gpbSikyugetu)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyKinshuOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "給与金種表出力"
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
        Me.Controls.SetChildIndex(Me.gpbSikyugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbTaisho, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiChui1, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiChui2, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyugetu.ResumeLayout(False)
        CType(Me.cboSikyugetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTaisho.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmNkyShoyoKinshuOutput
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

    Friend WithEvents cboSikyuKai As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKobetuSikyubiTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtKobetuSikyubiFrom As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSikyukai As Framework.UI.JalnorexLabel
    Friend WithEvents lblKobetuSikyubi As Framework.UI.JalnorexLabel
    Friend WithEvents gpbSikyuKai As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKobetuSikyuSitei As Framework.UI.JalnorexLabel
    Friend WithEvents gpbTaisho As Framework.UI.JalnorexGroupBox
    Friend WithEvents optTaishoFurikomi As Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoGenkin As Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoAll As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblFurikomiChui2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomiChui1 As Framework.UI.JalnorexLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim _Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbSikyuKai = New Framework.UI.JalnorexGroupBox
        Me.cboSikyuKai = New Framework.UI.JalnorexComboEditor
        Me.txtKobetuSikyubiTo = New Framework.UI.JalnorexDateTimeEditor2
        Me.lblKobetuSikyuSitei = New Framework.UI.JalnorexLabel
        Me.txtKobetuSikyubiFrom = New Framework.UI.JalnorexDateTimeEditor2
        Me.lblSikyukai = New Framework.UI.JalnorexLabel
        Me.lblKobetuSikyubi = New Framework.UI.JalnorexLabel
        Me.gpbTaisho = New Framework.UI.JalnorexGroupBox
        Me.optTaishoFurikomi = New Framework.UI.JalnorexRadioButton
        Me.optTaishoGenkin = New Framework.UI.JalnorexRadioButton
        Me.optTaishoAll = New Framework.UI.JalnorexRadioButton
        Me.lblFurikomiChui2 = New Framework.UI.JalnorexLabel
        Me.lblFurikomiChui1 = New Framework.UI.JalnorexLabel
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuKai.SuspendLayout()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTaisho.SuspendLayout()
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
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 144)
        Me.pnlPrintShurui.Visible = False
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
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbSikyuKai
        '
        Me.gpbSikyuKai.Controls.Add(Me.cboSikyuKai)
        Me.gpbSikyuKai.Controls.Add(Me.txtKobetuSikyubiTo)
        Me.gpbSikyuKai.Controls.Add(Me.lblKobetuSikyuSitei)
        Me.gpbSikyuKai.Controls.Add(Me.txtKobetuSikyubiFrom)
        Me.gpbSikyuKai.Controls.Add(Me.lblSikyukai)
        Me.gpbSikyuKai.Controls.Add(Me.lblKobetuSikyubi)
        Me.gpbSikyuKai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        _Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuKai.HeaderAppearance = _Appearance2
        Me.gpbSikyuKai.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuKai.Name = "gpbSikyuKai"
        Me.gpbSikyuKai.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyuKai.TabIndex = 5
        Me.gpbSikyuKai.Text = "支給回"
        '
        'cboSikyuKai
        '
        Me.cboSikyuKai.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken3D
        Me.cboSikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuKai.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuKai.MaxDropDownItems = 12
        Me.cboSikyuKai.Name = "cboSikyuKai"
        Me.cboSikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.MoveToNextControl, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.MoveToPreviousControl, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuKai.Size = New System.Drawing.Size(200, 24)
        Me.cboSikyuKai.TabIndex = 6
        Me.cboSikyuKai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuKai.Value = ""
        '
        'txtKobetuSikyubiTo
        '
        Me.txtKobetuSikyubiTo.Day = 0
        Me.txtKobetuSikyubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Era = ""
        Me.txtKobetuSikyubiTo.EraNumber = 0
        Me.txtKobetuSikyubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKobetuSikyubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtKobetuSikyubiTo.Month = 0
        Me.txtKobetuSikyubiTo.Name = "txtKobetuSikyubiTo"
        Me.txtKobetuSikyubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiTo.TabIndex = 8
        Me.txtKobetuSikyubiTo.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Year = 0
        '
        'lblKobetuSikyuSitei
        '
        _Appearance1.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyuSitei.Appearance = _Appearance1
        Me.lblKobetuSikyuSitei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyuSitei.Location = New System.Drawing.Point(264, 64)
        Me.lblKobetuSikyuSitei.Name = "lblKobetuSikyuSitei"
        Me.lblKobetuSikyuSitei.Size = New System.Drawing.Size(20, 23)
        Me.lblKobetuSikyuSitei.TabIndex = 174
        Me.lblKobetuSikyuSitei.Text = "～"
        '
        'txtKobetuSikyubiFrom
        '
        Me.txtKobetuSikyubiFrom.Day = 0
        Me.txtKobetuSikyubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Era = ""
        Me.txtKobetuSikyubiFrom.EraNumber = 0
        Me.txtKobetuSikyubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txtKobetuSikyubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtKobetuSikyubiFrom.Month = 0
        Me.txtKobetuSikyubiFrom.Name = "txtKobetuSikyubiFrom"
        Me.txtKobetuSikyubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiFrom.TabIndex = 7
        Me.txtKobetuSikyubiFrom.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Year = 0
        '
        'lblSikyukai
        '
        _Appearance3.TextVAlignAsString = "Middle"
        Me.lblSikyukai.Appearance = _Appearance3
        Me.lblSikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyukai.JustifyFull = True
        Me.lblSikyukai.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyukai.Name = "lblSikyukai"
        Me.lblSikyukai.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyukai.TabIndex = 170
        Me.lblSikyukai.Text = "支給回："
        '
        'lblKobetuSikyubi
        '
        _Appearance4.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyubi.Appearance = _Appearance4
        Me.lblKobetuSikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyubi.JustifyFull = True
        Me.lblKobetuSikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetuSikyubi.Name = "lblKobetuSikyubi"
        Me.lblKobetuSikyubi.Size = New System.Drawing.Size(72, 24)
        Me.lblKobetuSikyubi.TabIndex = 171
        Me.lblKobetuSikyubi.Text = "支給日："
        '
        'gpbTaisho
        '
        Me.gpbTaisho.Controls.Add(Me.optTaishoFurikomi)
        Me.gpbTaisho.Controls.Add(Me.optTaishoGenkin)
        Me.gpbTaisho.Controls.Add(Me.optTaishoAll)
        _Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbTaisho.HeaderAppearance = _Appearance5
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
        _Appearance6.TextVAlignAsString = "Middle"
        Me.lblFurikomiChui2.Appearance = _Appearance6
        Me.lblFurikomiChui2.Location = New System.Drawing.Point(32, 408)
        Me.lblFurikomiChui2.Name = "lblFurikomiChui2"
        Me.lblFurikomiChui2.Size = New System.Drawing.Size(368, 24)
        Me.lblFurikomiChui2.TabIndex = 311
        Me.lblFurikomiChui2.Text = "出力されます。現金支給と振込支給が重複しないようにご注意ください。"
        '
        'lblFurikomiChui1
        '
        _Appearance7.TextVAlignAsString = "Middle"
        Me.lblFurikomiChui1.Appearance = _Appearance7
        Me.lblFurikomiChui1.Location = New System.Drawing.Point(32, 384)
        Me.lblFurikomiChui1.Name = "lblFurikomiChui1"
        Me.lblFurikomiChui1.Size = New System.Drawing.Size(432, 24)
        Me.lblFurikomiChui1.TabIndex = 310
        Me.lblFurikomiChui1.Text = "全社員を選択した場合は、社員情報【基本情報】の「支払区分」が""振込""の社員も"
        '
        'frmNkyShoyoKinshuOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblFurikomiChui2)
        Me.Controls.Add(Me.lblFurikomiChui1)
        Me.Controls.Add(Me.gpbTaisho)
        Me.Controls.Add(Me.gpbSikyuKai)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShoyoKinshuOutput"
        Me.OutputOrderDirection = Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "賞与金種表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuKai, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbTaisho, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiChui1, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiChui2, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuKai.ResumeLayout(False)
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTaisho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTaisho.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

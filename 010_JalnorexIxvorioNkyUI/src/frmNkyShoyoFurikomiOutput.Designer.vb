<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Class frmNkyShoyoFurikomiOutput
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
    Friend WithEvents gpbFurikomi As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGinko As Framework.UI.JalnorexLabel
    Friend WithEvents optGinkoFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblGinkoHoji As Framework.UI.JalnorexLabel
    Friend WithEvents optGinkoTo As Framework.UI.JalnorexComboEditor


    'メモ:  以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSikyuKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKobetuSikyubiTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblKobetuSikyuSitei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKobetuSikyubiFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKobetuSikyubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyuKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbFurikomi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGinkoTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblGinko = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optGinkoFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblGinkoHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuKai.SuspendLayout()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFurikomi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFurikomi.SuspendLayout()
        CType(Me.optGinkoTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optGinkoFrom, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbSikyuKai
        '
        Me.gpbSikyuKai.Controls.Add(Me.txtKobetuSikyubiTo)
        Me.gpbSikyuKai.Controls.Add(Me.lblKobetuSikyuSitei)
        Me.gpbSikyuKai.Controls.Add(Me.txtKobetuSikyubiFrom)
        Me.gpbSikyuKai.Controls.Add(Me.lblSikyukai)
        Me.gpbSikyuKai.Controls.Add(Me.lblKobetuSikyubi)
        Me.gpbSikyuKai.Controls.Add(Me.cboSikyuKai)
        Me.gpbSikyuKai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuKai.HeaderAppearance = Appearance2
        Me.gpbSikyuKai.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuKai.Name = "gpbSikyuKai"
        Me.gpbSikyuKai.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyuKai.TabIndex = 14
        Me.gpbSikyuKai.Text = "支給回"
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
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyuSitei.Appearance = Appearance1
        Me.lblKobetuSikyuSitei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyuSitei.Location = New System.Drawing.Point(266, 68)
        Me.lblKobetuSikyuSitei.Name = "lblKobetuSikyuSitei"
        Me.lblKobetuSikyuSitei.Size = New System.Drawing.Size(20, 16)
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
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSikyukai.Appearance = Appearance3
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
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyubi.Appearance = Appearance4
        Me.lblKobetuSikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyubi.JustifyFull = True
        Me.lblKobetuSikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetuSikyubi.Name = "lblKobetuSikyubi"
        Me.lblKobetuSikyubi.Size = New System.Drawing.Size(72, 24)
        Me.lblKobetuSikyubi.TabIndex = 171
        Me.lblKobetuSikyubi.Text = "支給日："
        '
        'cboSikyuKai
        '
        Me.cboSikyuKai.ControlEffect = GrapeCity.Win.Input.ControlEffect.None
        Me.cboSikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuKai.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuKai.MaxDropDownItems = 12
        Me.cboSikyuKai.Name = "cboSikyuKai"
        Me.cboSikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.PrevItem})
        Me.cboSikyuKai.Size = New System.Drawing.Size(200, 24)
        Me.cboSikyuKai.TabIndex = 6
        Me.cboSikyuKai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuKai.Value = ""
        '
        'gpbFurikomi
        '
        Me.gpbFurikomi.Controls.Add(Me.optGinkoTo)
        Me.gpbFurikomi.Controls.Add(Me.lblGinko)
        Me.gpbFurikomi.Controls.Add(Me.optGinkoFrom)
        Me.gpbFurikomi.Controls.Add(Me.lblGinkoHoji)
        Me.gpbFurikomi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbFurikomi.HeaderAppearance = Appearance5
        Me.gpbFurikomi.Location = New System.Drawing.Point(5, 320)
        Me.gpbFurikomi.Name = "gpbFurikomi"
        Me.gpbFurikomi.Size = New System.Drawing.Size(480, 112)
        Me.gpbFurikomi.TabIndex = 15
        Me.gpbFurikomi.Text = "振込元"
        '
        'optGinkoTo
        '
        Me.optGinkoTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.None
        Me.optGinkoTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.optGinkoTo.DropDownWidth = 300
        Me.optGinkoTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGinkoTo.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.optGinkoTo.Location = New System.Drawing.Point(256, 56)
        Me.optGinkoTo.Name = "optGinkoTo"
        Me.optGinkoTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.PrevItem})
        Me.optGinkoTo.Size = New System.Drawing.Size(200, 24)
        Me.optGinkoTo.TabIndex = 7
        Me.optGinkoTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.optGinkoTo.Value = ""
        '
        'lblGinko
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGinko.Appearance = Appearance6
        Me.lblGinko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGinko.JustifyFull = True
        Me.lblGinko.Location = New System.Drawing.Point(8, 32)
        Me.lblGinko.Name = "lblGinko"
        Me.lblGinko.Size = New System.Drawing.Size(120, 24)
        Me.lblGinko.TabIndex = 170
        Me.lblGinko.Text = "銀行コード："
        '
        'optGinkoFrom
        '
        Me.optGinkoFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.None
        Me.optGinkoFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.optGinkoFrom.DropDownWidth = 300
        Me.optGinkoFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGinkoFrom.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.optGinkoFrom.Location = New System.Drawing.Point(32, 56)
        Me.optGinkoFrom.Name = "optGinkoFrom"
        Me.optGinkoFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Enter, GrapeCity.Win.Input.KeyActions.PrevItem})
        Me.optGinkoFrom.Size = New System.Drawing.Size(200, 24)
        Me.optGinkoFrom.TabIndex = 6
        Me.optGinkoFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.optGinkoFrom.Value = ""
        '
        'lblGinkoHoji
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGinkoHoji.Appearance = Appearance7
        Me.lblGinkoHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGinkoHoji.Location = New System.Drawing.Point(232, 56)
        Me.lblGinkoHoji.Name = "lblGinkoHoji"
        Me.lblGinkoHoji.Size = New System.Drawing.Size(20, 24)
        Me.lblGinkoHoji.TabIndex = 175
        Me.lblGinkoHoji.Text = "～"
        '
        'frmNkyShoyoFurikomiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbSikyuKai)
        Me.Controls.Add(Me.gpbFurikomi)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShoyoFurikomiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Yoko
        Me.Text = "賞与振込依頼書出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.gpbFurikomi, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuKai, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuKai.ResumeLayout(False)
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFurikomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFurikomi.ResumeLayout(False)
        CType(Me.optGinkoTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optGinkoFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

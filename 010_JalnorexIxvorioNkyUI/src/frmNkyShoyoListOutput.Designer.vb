Option Explicit On

Partial Class frmNkyShoyoListOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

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
        Me.gpbShikyuBi = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtShikyubiTo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblShikyubiKara = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShikyubiFrom = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblShikyubi = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyukai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShikyuKai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbSyutsuryokuJyunjyo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblGokeigyu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGokeigyuHoji = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaniGai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKomoku = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSyukeiTani = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSyukeiHoji = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKomokuHoji = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaniGaiHoji = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKobetuSikyubiFrom = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLabel17 = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKobetuSikyubiTo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbShikyuBi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShikyuBi.SuspendLayout()
        CType(Me.cboShikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyutsuryokuJyunjyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyutsuryokuJyunjyo.SuspendLayout()
        Me.SuspendLayout()
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Visible = True
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(8, 144)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(520, 144)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(520, 168)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(8, 168)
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
        'gpbShikyuBi
        '
        Me.gpbShikyuBi.Controls.Add(Me.txtShikyubiTo)
        Me.gpbShikyuBi.Controls.Add(Me.lblShikyubiKara)
        Me.gpbShikyuBi.Controls.Add(Me.txtShikyubiFrom)
        Me.gpbShikyuBi.Controls.Add(Me.lblShikyubi)
        Me.gpbShikyuBi.Controls.Add(Me.lblShikyukai)
        Me.gpbShikyuBi.Controls.Add(Me.cboShikyuKai)
        Me.gpbShikyuBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbShikyuBi.HeaderAppearance = Appearance1
        Me.gpbShikyuBi.Location = New System.Drawing.Point(5, 200)
        Me.gpbShikyuBi.Name = "gpbShikyuBi"
        Me.gpbShikyuBi.Size = New System.Drawing.Size(480, 104)
        Me.gpbShikyuBi.TabIndex = 14
        Me.gpbShikyuBi.Text = "支給回"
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
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShikyubiKara.Appearance = Appearance2
        Me.lblShikyubiKara.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiKara.Location = New System.Drawing.Point(267, 69)
        Me.lblShikyubiKara.Name = "lblShikyubiKara"
        Me.lblShikyubiKara.Size = New System.Drawing.Size(20, 16)
        Me.lblShikyubiKara.TabIndex = 177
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
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShikyubi.Appearance = Appearance3
        Me.lblShikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubi.JustifyFull = True
        Me.lblShikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblShikyubi.Name = "lblShikyubi"
        Me.lblShikyubi.Size = New System.Drawing.Size(72, 24)
        Me.lblShikyubi.TabIndex = 171
        Me.lblShikyubi.Text = "支給日："
        '
        'lblShikyukai
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShikyukai.Appearance = Appearance4
        Me.lblShikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyukai.JustifyFull = True
        Me.lblShikyukai.Location = New System.Drawing.Point(8, 32)
        Me.lblShikyukai.Name = "lblShikyukai"
        Me.lblShikyukai.Size = New System.Drawing.Size(72, 24)
        Me.lblShikyukai.TabIndex = 170
        Me.lblShikyukai.Text = "支給回："
        '
        'cboShikyuKai
        '
        Me.cboShikyuKai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyuKai.Location = New System.Drawing.Point(80, 32)
        Me.cboShikyuKai.MaxDropDownItems = 12
        Me.cboShikyuKai.Name = "cboShikyuKai"
        Me.cboShikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboShikyuKai.Size = New System.Drawing.Size(200, 24)
        Me.cboShikyuKai.TabIndex = 1
        Me.cboShikyuKai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShikyuKai.Value = ""
        '
        'gpbSyutsuryokuJyunjyo
        '
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblGokeigyu)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblGokeigyuHoji)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblTaniGai)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblKomoku)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblSyukeiTani)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblSyukeiHoji)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblKomokuHoji)
        Me.gpbSyutsuryokuJyunjyo.Controls.Add(Me.lblTaniGaiHoji)
        Me.gpbSyutsuryokuJyunjyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyutsuryokuJyunjyo.HeaderAppearance = Appearance5
        Me.gpbSyutsuryokuJyunjyo.Location = New System.Drawing.Point(5, 312)
        Me.gpbSyutsuryokuJyunjyo.Name = "gpbSyutsuryokuJyunjyo"
        Me.gpbSyutsuryokuJyunjyo.Size = New System.Drawing.Size(480, 168)
        Me.gpbSyutsuryokuJyunjyo.TabIndex = 15
        Me.gpbSyutsuryokuJyunjyo.Text = "出力形式"
        '
        'lblGokeigyu
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGokeigyu.Appearance = Appearance6
        Me.lblGokeigyu.Location = New System.Drawing.Point(189, 120)
        Me.lblGokeigyu.Name = "lblGokeigyu"
        Me.lblGokeigyu.Size = New System.Drawing.Size(72, 24)
        Me.lblGokeigyu.TabIndex = 22
        '
        'lblGokeigyuHoji
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGokeigyuHoji.Appearance = Appearance7
        Me.lblGokeigyuHoji.JustifyFull = True
        Me.lblGokeigyuHoji.Location = New System.Drawing.Point(8, 120)
        Me.lblGokeigyuHoji.Name = "lblGokeigyuHoji"
        Me.lblGokeigyuHoji.Size = New System.Drawing.Size(176, 24)
        Me.lblGokeigyuHoji.TabIndex = 21
        Me.lblGokeigyuHoji.Text = "合計行の網掛け："
        '
        'lblTaniGai
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblTaniGai.Appearance = Appearance8
        Me.lblTaniGai.Location = New System.Drawing.Point(189, 88)
        Me.lblTaniGai.Name = "lblTaniGai"
        Me.lblTaniGai.Size = New System.Drawing.Size(72, 24)
        Me.lblTaniGai.TabIndex = 20
        '
        'lblKomoku
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKomoku.Appearance = Appearance9
        Me.lblKomoku.Location = New System.Drawing.Point(189, 56)
        Me.lblKomoku.Name = "lblKomoku"
        Me.lblKomoku.Size = New System.Drawing.Size(72, 24)
        Me.lblKomoku.TabIndex = 19
        '
        'lblSyukeiTani
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblSyukeiTani.Appearance = Appearance10
        Me.lblSyukeiTani.Location = New System.Drawing.Point(189, 24)
        Me.lblSyukeiTani.Name = "lblSyukeiTani"
        Me.lblSyukeiTani.Size = New System.Drawing.Size(160, 24)
        Me.lblSyukeiTani.TabIndex = 18
        '
        'lblSyukeiHoji
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSyukeiHoji.Appearance = Appearance11
        Me.lblSyukeiHoji.JustifyFull = True
        Me.lblSyukeiHoji.Location = New System.Drawing.Point(8, 24)
        Me.lblSyukeiHoji.Name = "lblSyukeiHoji"
        Me.lblSyukeiHoji.Size = New System.Drawing.Size(176, 24)
        Me.lblSyukeiHoji.TabIndex = 15
        Me.lblSyukeiHoji.Text = "集計単位："
        '
        'lblKomokuHoji
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKomokuHoji.Appearance = Appearance12
        Me.lblKomokuHoji.JustifyFull = True
        Me.lblKomokuHoji.Location = New System.Drawing.Point(8, 56)
        Me.lblKomokuHoji.Name = "lblKomokuHoji"
        Me.lblKomokuHoji.Size = New System.Drawing.Size(176, 24)
        Me.lblKomokuHoji.TabIndex = 16
        Me.lblKomokuHoji.Text = "集計項目（合計）のみ出力："
        '
        'lblTaniGaiHoji
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblTaniGaiHoji.Appearance = Appearance13
        Me.lblTaniGaiHoji.JustifyFull = True
        Me.lblTaniGaiHoji.Location = New System.Drawing.Point(8, 88)
        Me.lblTaniGaiHoji.Name = "lblTaniGaiHoji"
        Me.lblTaniGaiHoji.Size = New System.Drawing.Size(176, 24)
        Me.lblTaniGaiHoji.TabIndex = 17
        Me.lblTaniGaiHoji.Text = "集計単位で改ページ："
        '
        'txtKobetuSikyubiFrom
        '
        Me.txtKobetuSikyubiFrom.Day = 0
        Me.txtKobetuSikyubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Era = ""
        Me.txtKobetuSikyubiFrom.EraNumber = 0
        Me.txtKobetuSikyubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtKobetuSikyubiFrom.Month = 0
        Me.txtKobetuSikyubiFrom.Name = "txtKobetuSikyubiFrom"
        Me.txtKobetuSikyubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiFrom.TabIndex = 175
        Me.txtKobetuSikyubiFrom.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Year = 0
        '
        'JalnorexLabel17
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.JalnorexLabel17.Appearance = Appearance14
        Me.JalnorexLabel17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel17.Location = New System.Drawing.Point(267, 69)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(20, 16)
        Me.JalnorexLabel17.TabIndex = 177
        Me.JalnorexLabel17.Text = "～"
        '
        'txtKobetuSikyubiTo
        '
        Me.txtKobetuSikyubiTo.Day = 0
        Me.txtKobetuSikyubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Era = ""
        Me.txtKobetuSikyubiTo.EraNumber = 0
        Me.txtKobetuSikyubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtKobetuSikyubiTo.Month = 0
        Me.txtKobetuSikyubiTo.Name = "txtKobetuSikyubiTo"
        Me.txtKobetuSikyubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiTo.TabIndex = 176
        Me.txtKobetuSikyubiTo.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Year = 0
        '
        'frmNkyShoyoListOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbSyutsuryokuJyunjyo)
        Me.Controls.Add(Me.gpbShikyuBi)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShoyoListOutput"
        Me.OutputOrderDirection = CType(1, Global.Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.Text = "賞与一覧表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyuBi, 0)
        Me.Controls.SetChildIndex(Me.gpbSyutsuryokuJyunjyo, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbShikyuBi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShikyuBi.ResumeLayout(False)
        CType(Me.cboShikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyutsuryokuJyunjyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyutsuryokuJyunjyo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpbShikyuBi As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShikyukai As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboShikyuKai As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSyutsuryokuJyunjyo As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGokeigyu As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTaniGai As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKomoku As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSyukeiHoji As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKomokuHoji As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTaniGaiHoji As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGokeigyuHoji As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyubi As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiTo As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblShikyubiKara As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiFrom As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtKobetuSikyubiFrom As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents JalnorexLabel17 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKobetuSikyubiTo As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSyukeiTani As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

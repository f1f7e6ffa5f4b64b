Partial Class frmNkyFurikomiIraiOutput
    Inherits frmNkyOutputBase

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

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    Friend WithEvents JalnorexLabel17 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbHurikomiMoto As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboGinkouTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboGinkouFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSikyuugetu As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As Framework.UI.JalnorexComboEditor
    Friend WithEvents JalnorexLabel2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtSikyuubiTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtSikyuubiFrom As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSikyuugetu As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyuubi As Framework.UI.JalnorexLabel
    Friend WithEvents lblGinkou As Framework.UI.JalnorexLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbHurikomiMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboGinkouTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexLabel17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboGinkouFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblGinkou = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSikyuubiTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtSikyuubiFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSikyuubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout
        Me.pnlPrintShurui.SuspendLayout
        CType(Me.JalnorexGroupBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlDuplex.SuspendLayout
        Me.JalnorexPanel1.SuspendLayout
        Me.pnlMyNumber.SuspendLayout
        CType(Me.gpbHurikomiMoto,System.ComponentModel.ISupportInitialize).BeginInit
        Me.gpbHurikomiMoto.SuspendLayout
        CType(Me.cboGinkouTo,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cboGinkouFrom,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.gpbSikyuugetu,System.ComponentModel.ISupportInitialize).BeginInit
        Me.gpbSikyuugetu.SuspendLayout
        CType(Me.cboSikyuugetu,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = false
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 168)
        Me.pnlPrintShurui.Visible = false
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = false
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 144)
        Me.pnlDuplex.Visible = false
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        '
        'uclFunction
        '
        Me.uclFunction.F7Enabled = false
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = true
        '
        'gpbHurikomiMoto
        '
        Me.gpbHurikomiMoto.Controls.Add(Me.cboGinkouTo)
        Me.gpbHurikomiMoto.Controls.Add(Me.JalnorexLabel17)
        Me.gpbHurikomiMoto.Controls.Add(Me.cboGinkouFrom)
        Me.gpbHurikomiMoto.Controls.Add(Me.lblGinkou)
        Me.gpbHurikomiMoto.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbHurikomiMoto.HeaderAppearance = Appearance1
        Me.gpbHurikomiMoto.Location = New System.Drawing.Point(5, 320)
        Me.gpbHurikomiMoto.Name = "gpbHurikomiMoto"
        Me.gpbHurikomiMoto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gpbHurikomiMoto.Size = New System.Drawing.Size(480, 112)
        Me.gpbHurikomiMoto.TabIndex = 101
        Me.gpbHurikomiMoto.Text = "振込元"
        '
        'cboGinkouTo
        '
        Me.cboGinkouTo.ControlEffect = GrapeCity.Win.Input.ControlEffect.DropDown
        Me.cboGinkouTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGinkouTo.DropDownWidth = 300
        Me.cboGinkouTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cboGinkouTo.Location = New System.Drawing.Point(256, 56)
        Me.cboGinkouTo.MaxDropDownItems = 20
        Me.cboGinkouTo.Name = "cboGinkouTo"
        Me.cboGinkouTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboGinkouTo.Size = New System.Drawing.Size(200, 24)
        Me.cboGinkouTo.TabIndex = 9
        Me.cboGinkouTo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboGinkouTo.Value = ""
        '
        'JalnorexLabel17
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.JalnorexLabel17.Appearance = Appearance26
        Me.JalnorexLabel17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.JalnorexLabel17.Location = New System.Drawing.Point(232, 56)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(20, 24)
        Me.JalnorexLabel17.TabIndex = 8
        Me.JalnorexLabel17.Text = "～"
        '
        'cboGinkouFrom
        '
        Me.cboGinkouFrom.ControlEffect = GrapeCity.Win.Input.ControlEffect.DropDown
        Me.cboGinkouFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGinkouFrom.DropDownWidth = 300
        Me.cboGinkouFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cboGinkouFrom.Location = New System.Drawing.Point(32, 56)
        Me.cboGinkouFrom.MaxDropDownItems = 20
        Me.cboGinkouFrom.Name = "cboGinkouFrom"
        Me.cboGinkouFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboGinkouFrom.Size = New System.Drawing.Size(200, 24)
        Me.cboGinkouFrom.TabIndex = 7
        Me.cboGinkouFrom.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboGinkouFrom.Value = ""
        '
        'lblGinkou
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblGinkou.Appearance = Appearance27
        Me.lblGinkou.JustifyFull = true
        Me.lblGinkou.Location = New System.Drawing.Point(8, 32)
        Me.lblGinkou.Name = "lblGinkou"
        Me.lblGinkou.Size = New System.Drawing.Size(120, 24)
        Me.lblGinkou.TabIndex = 6
        Me.lblGinkou.Text = "銀行コード："
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.Controls.Add(Me.JalnorexLabel2)
        Me.gpbSikyuugetu.Controls.Add(Me.txtSikyuubiTo)
        Me.gpbSikyuugetu.Controls.Add(Me.txtSikyuubiFrom)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuubi)
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance2
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 112)
        Me.gpbSikyuugetu.TabIndex = 100
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'JalnorexLabel2
        '
        Me.JalnorexLabel2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.JalnorexLabel2.Location = New System.Drawing.Point(266, 68)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(20, 16)
        Me.JalnorexLabel2.TabIndex = 19
        Me.JalnorexLabel2.Text = "～"
        '
        'txtSikyuubiTo
        '
        Me.txtSikyuubiTo.Day = 0
        Me.txtSikyuubiTo.DefaultValue = New Date(CType(0,Long))
        Me.txtSikyuubiTo.Era = ""
        Me.txtSikyuubiTo.EraNumber = 0
        Me.txtSikyuubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.txtSikyuubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtSikyuubiTo.Month = 0
        Me.txtSikyuubiTo.Name = "txtSikyuubiTo"
        Me.txtSikyuubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiTo.TabIndex = 18
        Me.txtSikyuubiTo.Value = New Date(CType(0,Long))
        Me.txtSikyuubiTo.Year = 0
        '
        'txtSikyuubiFrom
        '
        Me.txtSikyuubiFrom.Day = 0
        Me.txtSikyuubiFrom.DefaultValue = New Date(CType(0,Long))
        Me.txtSikyuubiFrom.Era = ""
        Me.txtSikyuubiFrom.EraNumber = 0
        Me.txtSikyuubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.txtSikyuubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtSikyuubiFrom.Month = 0
        Me.txtSikyuubiFrom.Name = "txtSikyuubiFrom"
        Me.txtSikyuubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiFrom.TabIndex = 17
        Me.txtSikyuubiFrom.Value = New Date(CType(0,Long))
        Me.txtSikyuubiFrom.Year = 0
        '
        'lblSikyuubi
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblSikyuubi.Appearance = Appearance4
        Me.lblSikyuubi.JustifyFull = true
        Me.lblSikyuubi.Location = New System.Drawing.Point(8, 64)
        Me.lblSikyuubi.Name = "lblSikyuubi"
        Me.lblSikyuubi.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuubi.TabIndex = 2
        Me.lblSikyuubi.Text = "支給日："
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.DropDown
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128,Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyuugetu.TabIndex = 1
        Me.cboSikyuugetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuugetu.Value = ""
        '
        'lblSikyuugetu
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance5
        Me.lblSikyuugetu.JustifyFull = true
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuugetu.TabIndex = 0
        Me.lblSikyuugetu.Text = "支給月："
        '
        'frmNkyFurikomiIraiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbHurikomiMoto)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.IsPersonalInfoOutput = true
        Me.Name = "frmNkyFurikomiIraiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "給与振込依頼書出力"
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
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbHurikomiMoto, 0)
        Me.pnlOutputShurui.ResumeLayout(false)
        Me.pnlPrintShurui.ResumeLayout(false)
        CType(Me.JalnorexGroupBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlDuplex.ResumeLayout(false)
        Me.JalnorexPanel1.ResumeLayout(false)
        Me.pnlMyNumber.ResumeLayout(false)
        CType(Me.gpbHurikomiMoto,System.ComponentModel.ISupportInitialize).EndInit
        Me.gpbHurikomiMoto.ResumeLayout(false)
        CType(Me.cboGinkouTo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cboGinkouFrom,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.gpbSikyuugetu,System.ComponentModel.ISupportInitialize).EndInit
        Me.gpbSikyuugetu.ResumeLayout(false)
        CType(Me.cboSikyuugetu,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
End Class

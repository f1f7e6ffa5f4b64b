<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyKintaiMeisaiOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbSyuturyokuKeisiki As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboKoyoukubun As Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbSikyuugetu As Framework.UI.JalnorexGroupBox
    Friend WithEvents cboSikyuugetu As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyoukubun As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyuugetu As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSyuturyokuKeisiki = New Framework.UI.JalnorexGroupBox()
        Me.cboKoyoukubun = New Framework.UI.JalnorexComboEditor()
        Me.lblKoyoukubun = New Framework.UI.JalnorexLabel()
        Me.gpbSikyuugetu = New Framework.UI.JalnorexGroupBox()
        Me.cboSikyuugetu = New Framework.UI.JalnorexComboEditor()
        Me.lblSikyuugetu = New Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.cboKoyoukubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(520, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(520, 144)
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
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.cboKoyoukubun)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKoyoukubun)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance1
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 288)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 80)
        Me.gpbSyuturyokuKeisiki.TabIndex = 101
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'cboKoyoukubun
        '
        Me.cboKoyoukubun.ControlEffect = GrapeCity.Win.Input.ControlEffect.Light
        Me.cboKoyoukubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyoukubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyoukubun.Location = New System.Drawing.Point(104, 32)
        Me.cboKoyoukubun.Name = "cboKoyoukubun"
        Me.cboKoyoukubun.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.DownKey, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.UpKey, GrapeCity.Win.Input.KeyActions)})
        Me.cboKoyoukubun.Size = New System.Drawing.Size(96, 24)
        Me.cboKoyoukubun.TabIndex = 1
        Me.cboKoyoukubun.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyoukubun.Value = ""
        '
        'lblKoyoukubun
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKoyoukubun.Appearance = Appearance2
        Me.lblKoyoukubun.JustifyFull = True
        Me.lblKoyoukubun.Location = New System.Drawing.Point(8, 32)
        Me.lblKoyoukubun.Name = "lblKoyoukubun"
        Me.lblKoyoukubun.Size = New System.Drawing.Size(88, 24)
        Me.lblKoyoukubun.TabIndex = 0
        Me.lblKoyoukubun.Text = "雇用区分："
        '
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance7
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 80)
        Me.gpbSikyuugetu.TabIndex = 100
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Light
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.Location = New System.Drawing.Point(104, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(GrapeCity.Win.Input.KeyActions.DownKey, GrapeCity.Win.Input.KeyActions), CType(GrapeCity.Win.Input.KeyActions.UpKey, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyuugetu.TabIndex = 3
        Me.cboSikyuugetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuugetu.Value = ""
        '
        'lblSikyuugetu
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance8
        Me.lblSikyuugetu.JustifyFull = True
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(88, 24)
        Me.lblSikyuugetu.TabIndex = 2
        Me.lblSikyuugetu.Text = "支給月："
        '
        'frmNkyKintaiMeisaiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyKintaiMeisaiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Horizontal
        Me.Text = "勤怠明細表出力"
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
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.cboKoyoukubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

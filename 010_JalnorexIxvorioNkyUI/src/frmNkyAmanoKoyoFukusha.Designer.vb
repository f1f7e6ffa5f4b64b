<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyAmanoKoyoFukusha
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    'Form はコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyoFukusha As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnOK As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnCancel As Jalnorex.Ixvorio.Framework.UI.JalnorexButton

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnCancel = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.lblKoyoFukusha = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.btnOK = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMainTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(224, 24)
        Me.lblMainTitle.TabIndex = 1720
        Me.lblMainTitle.Text = "複写元選択"
        '
        'btnCancel
        '
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCancel.ExecuteEnterClick = False
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(232, 104)
        Me.btnCancel.MoveShiftEnter = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKoyoFukusha
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKoyoFukusha.Appearance = Appearance2
        Me.lblKoyoFukusha.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyoFukusha.Location = New System.Drawing.Point(16, 40)
        Me.lblKoyoFukusha.Name = "lblKoyoFukusha"
        Me.lblKoyoFukusha.Size = New System.Drawing.Size(280, 24)
        Me.lblKoyoFukusha.TabIndex = 0
        Me.lblKoyoFukusha.Text = "複写元となる雇用区分を選択してください。"
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Mode3
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(40, 72)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 1722
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouKbn.Value = ""
        '
        'btnOK
        '
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOK.ExecuteEnterClick = False
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(144, 104)
        Me.btnOK.MoveShiftEnter = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 1723
        Me.btnOK.Text = "OK"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyAmanoKoyoFukusha
        '
        Me.ClientSize = New System.Drawing.Size(322, 136)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyoFukusha)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblMainTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyAmanoKoyoFukusha"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "複写元選択"
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

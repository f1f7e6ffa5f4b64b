<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyAmanoDefaultSet
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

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

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblDefaultSet As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnOK As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents pnlDefaultSet As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents optDefaultSet3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optDefaultSet2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optDefaultSet1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents btnCancel As Jalnorex.Ixvorio.Framework.UI.JalnorexButton

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnOK = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblDefaultSet = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnCancel = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.pnlDefaultSet = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.optDefaultSet3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optDefaultSet2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optDefaultSet1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.pnlDefaultSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMainTitle
        '
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(224, 24)
        Me.lblMainTitle.TabIndex = 0
        Me.lblMainTitle.Text = "取込項目初期値設定"
        '
        'btnOK
        '
        Me.btnOK.ExecuteEnterClick = False
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(184, 120)
        Me.btnOK.MoveShiftEnter = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        '
        'lblDefaultSet
        '
        Appearance2.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblDefaultSet.Appearance = Appearance2
        Me.lblDefaultSet.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDefaultSet.Location = New System.Drawing.Point(24, 40)
        Me.lblDefaultSet.Name = "lblDefaultSet"
        Me.lblDefaultSet.Size = New System.Drawing.Size(320, 24)
        Me.lblDefaultSet.TabIndex = 0
        Me.lblDefaultSet.Text = "設定する初期値を選択してください。"
        '
        'btnCancel
        '
        Me.btnCancel.ExecuteEnterClick = False
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(272, 120)
        Me.btnCancel.MoveShiftEnter = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        '
        'pnlDefaultSet
        '
        Me.pnlDefaultSet.Controls.Add(Me.optDefaultSet3)
        Me.pnlDefaultSet.Controls.Add(Me.optDefaultSet2)
        Me.pnlDefaultSet.Controls.Add(Me.optDefaultSet1)
        Me.pnlDefaultSet.Location = New System.Drawing.Point(24, 72)
        Me.pnlDefaultSet.Name = "pnlDefaultSet"
        Me.pnlDefaultSet.Size = New System.Drawing.Size(296, 32)
        Me.pnlDefaultSet.TabIndex = 1
        '
        'optDefaultSet3
        '
        Me.optDefaultSet3.Location = New System.Drawing.Point(152, 5)
        Me.optDefaultSet3.Name = "optDefaultSet3"
        Me.optDefaultSet3.Size = New System.Drawing.Size(72, 24)
        Me.optDefaultSet3.TabIndex = 3
        Me.optDefaultSet3.Text = "アルバイト"
        '
        'optDefaultSet2
        '
        Me.optDefaultSet2.Location = New System.Drawing.Point(80, 5)
        Me.optDefaultSet2.Name = "optDefaultSet2"
        Me.optDefaultSet2.Size = New System.Drawing.Size(72, 24)
        Me.optDefaultSet2.TabIndex = 2
        Me.optDefaultSet2.Text = "パート"
        '
        'optDefaultSet1
        '
        Me.optDefaultSet1.Checked = True
        Me.optDefaultSet1.Location = New System.Drawing.Point(8, 5)
        Me.optDefaultSet1.Name = "optDefaultSet1"
        Me.optDefaultSet1.Size = New System.Drawing.Size(72, 24)
        Me.optDefaultSet1.TabIndex = 1
        Me.optDefaultSet1.TabStop = True
        Me.optDefaultSet1.Text = "正社員"
        '
        'frmNkyAmanoDefaultSet
        '
        Me.AutoScale = False
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(362, 152)
        Me.Controls.Add(Me.pnlDefaultSet)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblDefaultSet)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblMainTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyAmanoDefaultSet"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "取込項目初期値設定"
        Me.pnlDefaultSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

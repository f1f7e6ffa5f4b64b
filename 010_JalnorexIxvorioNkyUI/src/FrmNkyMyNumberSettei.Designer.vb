<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Class frmNkyMyNumberSettei
	Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMyNumberSettei))
        Me.btnMyNumberSettei = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblMyNumberSettei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMyNumberCaution = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblClose = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.SuspendLayout()
        '
        'btnMyNumberSettei
        '
        Me.btnMyNumberSettei.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMyNumberSettei.ExecuteEnterClick = False
        Me.btnMyNumberSettei.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMyNumberSettei.Location = New System.Drawing.Point(29, 41)
        Me.btnMyNumberSettei.MoveShiftEnter = True
        Me.btnMyNumberSettei.Name = "btnMyNumberSettei"
        Me.btnMyNumberSettei.Size = New System.Drawing.Size(176, 42)
        Me.btnMyNumberSettei.TabIndex = 0
        Me.btnMyNumberSettei.Text = "マイナンバー再設定"
        Me.btnMyNumberSettei.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblMyNumberSettei
        '
        Me.lblMyNumberSettei.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberSettei.Location = New System.Drawing.Point(12, 12)
        Me.lblMyNumberSettei.Name = "lblMyNumberSettei"
        Me.lblMyNumberSettei.Size = New System.Drawing.Size(117, 23)
        Me.lblMyNumberSettei.TabIndex = 1
        Me.lblMyNumberSettei.Text = "マイナンバー設定"
        '
        'lblMyNumberCaution
        '
        Me.lblMyNumberCaution.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberCaution.Location = New System.Drawing.Point(12, 89)
        Me.lblMyNumberCaution.Name = "lblMyNumberCaution"
        Me.lblMyNumberCaution.Size = New System.Drawing.Size(503, 117)
        Me.lblMyNumberCaution.TabIndex = 2
        Me.lblMyNumberCaution.Text = resources.GetString("lblMyNumberCaution.Text")
        '
        'lblClose
        '
        Me.lblClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.lblClose.ExecuteEnterClick = False
        Me.lblClose.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblClose.Location = New System.Drawing.Point(437, 209)
        Me.lblClose.MoveShiftEnter = True
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(78, 32)
        Me.lblClose.TabIndex = 1
        Me.lblClose.Text = "閉じる"
        Me.lblClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyMyNumberSettei
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 256)
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblMyNumberCaution)
        Me.Controls.Add(Me.lblMyNumberSettei)
        Me.Controls.Add(Me.btnMyNumberSettei)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyMyNumberSettei"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "マイナンバー設定"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnMyNumberSettei As Framework.UI.JalnorexButton
    Friend WithEvents lblMyNumberSettei As Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberCaution As Framework.UI.JalnorexLabel
    Friend WithEvents lblClose As Framework.UI.JalnorexButton

End Class

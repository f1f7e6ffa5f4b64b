<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyNofushoInput
    Inherits Global.Jalnorex.Ixvorio.Nky.UI.frmNkyBase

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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.uclTokurei = New Jalnorex.Ixvorio.Nky.UI.NkyNofushoTokurei()
        Me.uclMaitsuki = New Jalnorex.Ixvorio.Nky.UI.NkyNofushoMaitsuki()
        Me.gpbInputMethod = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optInputMethod1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optInputMethod0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        CType(Me.gpbInputMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInputMethod.SuspendLayout()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F9KeyText = "出力指示"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'uclTokurei
        '
        Me.uclTokurei.Location = New System.Drawing.Point(4, 40)
        Me.uclTokurei.Name = "uclTokurei"
        Me.uclTokurei.Size = New System.Drawing.Size(1009, 521)
        Me.uclTokurei.TabIndex = 2
        Me.uclTokurei.Visible = False
        '
        'uclMaitsuki
        '
        Me.uclMaitsuki.Location = New System.Drawing.Point(74, 40)
        Me.uclMaitsuki.Name = "uclMaitsuki"
        Me.uclMaitsuki.Size = New System.Drawing.Size(889, 518)
        Me.uclMaitsuki.TabIndex = 1
        Me.uclMaitsuki.Visible = False
        '
        'gpbInputMethod
        '
        Me.gpbInputMethod.Controls.Add(Me.optInputMethod1)
        Me.gpbInputMethod.Controls.Add(Me.optInputMethod0)
        Me.gpbInputMethod.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbInputMethod.HeaderAppearance = Appearance1
        Me.gpbInputMethod.Location = New System.Drawing.Point(12, 40)
        Me.gpbInputMethod.Name = "gpbInputMethod"
        Me.gpbInputMethod.Size = New System.Drawing.Size(200, 40)
        Me.gpbInputMethod.TabIndex = 503
        Me.gpbInputMethod.Text = "入力方式"
        '
        'optInputMethod1
        '
        Me.optInputMethod1.Location = New System.Drawing.Point(92, 16)
        Me.optInputMethod1.Name = "optInputMethod1"
        Me.optInputMethod1.Size = New System.Drawing.Size(95, 20)
        Me.optInputMethod1.TabIndex = 1
        Me.optInputMethod1.TabStop = True
        Me.optInputMethod1.Text = "半期特例用"
        Me.optInputMethod1.UseVisualStyleBackColor = True
        '
        'optInputMethod0
        '
        Me.optInputMethod0.Location = New System.Drawing.Point(16, 16)
        Me.optInputMethod0.Name = "optInputMethod0"
        Me.optInputMethod0.Size = New System.Drawing.Size(70, 20)
        Me.optInputMethod0.TabIndex = 0
        Me.optInputMethod0.TabStop = True
        Me.optInputMethod0.Text = "毎月用"
        Me.optInputMethod0.UseVisualStyleBackColor = True
        '
        'frmNkyNofushoInput
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbInputMethod)
        Me.Controls.Add(Me.uclMaitsuki)
        Me.Controls.Add(Me.uclTokurei)
        Me.Name = "frmNkyNofushoInput"
        Me.Text = "納付書入力"
        Me.Controls.SetChildIndex(Me.uclTokurei, 0)
        Me.Controls.SetChildIndex(Me.uclMaitsuki, 0)
        Me.Controls.SetChildIndex(Me.gpbInputMethod, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbInputMethod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInputMethod.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uclTokurei As Jalnorex.Ixvorio.Nky.UI.NkyNofushoTokurei
    Friend WithEvents uclMaitsuki As Jalnorex.Ixvorio.Nky.UI.NkyNofushoMaitsuki
    Friend WithEvents gpbInputMethod As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optInputMethod1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optInputMethod0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
End Class

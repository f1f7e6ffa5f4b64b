Imports Jalnorex.Ixvorio.Framework.UI.UIUtil

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShoyoInfoEntry
    Inherits frmNkyTreeInputBase

    'Form 元のクラスでは、コンポーネントの一覧をクリーンアップするために
    'dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBaseFixedArea.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBaseTree.SuspendLayout()
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.ContentPadding.Bottom = 3
        Me.JalnorexGroupBox1.ContentPadding.Left = 3
        Me.JalnorexGroupBox1.ContentPadding.Right = 3
        Me.JalnorexGroupBox1.ContentPadding.Top = 3
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'frmNkyShoyoInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Name = "frmNkyShoyoInfoEntry"
        Me.Text = "賞与項目情報登録・訂正"
        Me.pnlBaseFixedArea.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBaseTree.ResumeLayout(False)
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

Partial Class frmNkyShainInfoInput
    Inherits frmNkyTreeInputBase

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing AndAlso (Not Me.components Is Nothing)) Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Windows フォーム デザイナーで必要です。"

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlBaseFixedArea.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBaseTree.SuspendLayout()
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBaseFixedArea
        '
        Me.pnlBaseFixedArea.Location = New System.Drawing.Point(154, 635)
        Me.pnlBaseFixedArea.Size = New System.Drawing.Size(862, 0)
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.ContentPadding.Bottom = 3
        Me.JalnorexGroupBox1.ContentPadding.Left = 3
        Me.JalnorexGroupBox1.ContentPadding.Right = 3
        Me.JalnorexGroupBox1.ContentPadding.Top = 3
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(856, 0)
        '
        'chkBaseMoveItem
        '
        Me.chkBaseMoveItem.Checked = True
        Me.chkBaseMoveItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBaseMoveItem.Enabled = True
        '
        'pnlBaseTree
        '
        Me.pnlBaseTree.Size = New System.Drawing.Size(152, 599)
        '
        'pnlBaseApp
        '
        Me.pnlBaseApp.Location = New System.Drawing.Point(154, 36)
        Me.pnlBaseApp.Size = New System.Drawing.Size(862, 599)
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F7KeyText = "前社員"
        Me.uclBaseFunction.F8KeyText = "次社員"
        Me.uclBaseFunction.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
        '
        'treBase
        '
        Me.treBase.Size = New System.Drawing.Size(146, 489)
        '
        'treBaseSplitter
        '
        Me.treBaseSplitter.Location = New System.Drawing.Point(152, 36)
        '
        'pnlBaseUser2
        '
        Me.pnlBaseUser2.Location = New System.Drawing.Point(154, 36)
        Me.pnlBaseUser2.Size = New System.Drawing.Size(862, 0)
        '
        'frmNkyShainInfoInput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyShainInfoInput"
        Me.Text = "社員情報登録・訂正"
        Me.pnlBaseFixedArea.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBaseTree.ResumeLayout(False)
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyZeiritsuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreeInputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        'pnlBaseFixedArea
        '
        Me.pnlBaseFixedArea.Location = New System.Drawing.Point(158, 635)
        Me.pnlBaseFixedArea.Size = New System.Drawing.Size(858, 0)
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.ContentPadding.Bottom = 3
        Me.JalnorexGroupBox1.ContentPadding.Left = 3
        Me.JalnorexGroupBox1.ContentPadding.Right = 3
        Me.JalnorexGroupBox1.ContentPadding.Top = 3
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(852, 0)
        '
        'pnlBaseTree
        '
        Me.pnlBaseTree.Size = New System.Drawing.Size(156, 599)
        '
        'pnlBaseApp
        '
        Me.pnlBaseApp.Location = New System.Drawing.Point(158, 36)
        Me.pnlBaseApp.Size = New System.Drawing.Size(858, 599)
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.GyomuName = "税率設定"
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Me.uclBaseHeader.IsDisplayKomonInfo = False
        '
        'treBase
        '
        Me.treBase.Size = New System.Drawing.Size(150, 489)
        '
        'btnBaseMovePrevious
        '
        Me.btnBaseMovePrevious.Location = New System.Drawing.Point(24, 8)
        '
        'btnBaseMoveNext
        '
        Me.btnBaseMoveNext.Location = New System.Drawing.Point(80, 8)
        '
        'treBaseSplitter
        '
        Me.treBaseSplitter.Location = New System.Drawing.Point(156, 36)
        '
        'pnlBaseUser2
        '
        Me.pnlBaseUser2.Location = New System.Drawing.Point(158, 36)
        Me.pnlBaseUser2.Size = New System.Drawing.Size(858, 0)
        '
        'frmNkyZeiritsuInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Name = "frmNkyZeiritsuInfo"
        Me.Text = "税率設定"
        Me.pnlBaseFixedArea.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBaseTree.ResumeLayout(False)
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

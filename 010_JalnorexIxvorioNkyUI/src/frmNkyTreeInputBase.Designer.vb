Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyTreeInputBase

    'フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "プライベートメソッド"

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' リソース使用中の全てのリソースをクリーンアップします
    ''' </summary>
    ''' <param name="disposing">
    ''' マネージ リソースを破棄する場合は true。
    ''' アンマネージ リソースだけを破棄する場合は false。
    ''' </param>
    ''' <remarks></remarks>
    ''' ------------------------------------------------------------
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If

        'Controlの破棄をFormBaseに委任します
        MyBase.Dispose(disposing)

    End Sub

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' InitializeComponent
    ''' </summary>
    ''' <remarks>
    ''' 激しく編集に注意！
    ''' </remarks>
    ''' ------------------------------------------------------------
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
        Me.uclBaseHeader.IsDisplayBtnTodokede = True 'NKY_IT-142追加(20160802)
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F11Enabled = False 'NKY_IT-132追加落ち(20160722)
        Me.uclBaseFunction.F5Enabled = False     'ADD　2016/04/23 NKY_IT-130　変更 
        Me.uclBaseFunction.F6Enabled = False     'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.F7Enabled = False     'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.F8Enabled = False     'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.F9Enabled = False     'ADD 2016/05/14 NKY_IT-110
        Me.uclBaseFunction.SF10Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF11Enabled = False    'ADD 2016/05/14 NKY_IT-110
        Me.uclBaseFunction.SF1Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF2Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF3Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF5Enabled = False     'ADD 2016/05/14 NKY_IT-110
        Me.uclBaseFunction.SF6Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF7Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF8Enabled = False    'ADD 2016/05/14 NKY_IT-110 
        Me.uclBaseFunction.SF9Enabled = False     'ADD 2016/05/14 NKY_IT-110 
        'frmNkyTreeInputBase
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Name = "frmNkyTreeInputBase"
        Me.Text = "frmNkyTreeInputBase"
        Me.pnlBaseFixedArea.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBaseMoveItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBaseTree.ResumeLayout(False)
        CType(Me.treBase, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

Partial Class frmNkyKyuyoShikyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'フォームは、Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents dgdShikyu As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtShikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdShikyu = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.dgdShikyu.SuspendLayout()
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMainTitle
        '
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "支給項目情報"
        '
        'dgdShikyu
        '
        Me.dgdShikyu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdShikyu.Controls.Add(Me.shtShikyu)
        Me.dgdShikyu.Location = New System.Drawing.Point(24, 48)
        Me.dgdShikyu.Name = "dgdShikyu"
        Me.dgdShikyu.ShowTabs = False
        Me.dgdShikyu.Size = New System.Drawing.Size(802, 440)
        Me.dgdShikyu.TabIndex = 1
        '
        'shtShikyu
        '
        Me.shtShikyu.Location = New System.Drawing.Point(0, 0)
        Me.shtShikyu.MaxColumns = 13
        Me.shtShikyu.MaxRows = 30
        Me.shtShikyu.Name = "shtShikyu"
        Me.shtShikyu.Size = New System.Drawing.Size(785, 440)
        Me.shtShikyu.TabIndex = 1
        '
        'frmNkyKyuyoShikyuInfo
        '
        Me.Controls.Add(Me.dgdShikyu)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoShikyuInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdShikyu, 0)
        Me.dgdShikyu.ResumeLayout(False)
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

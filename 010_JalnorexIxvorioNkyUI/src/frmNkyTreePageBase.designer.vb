Partial Class frmNkyTreePageBase
    Inherits Jalnorex.Ixvorio.Framework.UI.TreePageBase2

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblKoteGuide As Framework.UI.JalnorexFixGuide
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblKoteGuide = New Framework.UI.JalnorexFixGuide
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Location = New System.Drawing.Point(740, 547)
        Me.btnAffirmation.Name = "btnAffirmation"
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.DockPadding.All = 1
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 518)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Size = New System.Drawing.Size(854, 80)
        Me.lblKoteGuide.TabIndex = 99
        Me.lblKoteGuide.TabStop = False
        Me.Controls.Add(Me.lblKoteGuide)
        '
        'frmNkyTreePageBase
        '
        Me.Name = "frmNkyTreePageBase"
        Me.Size = New System.Drawing.Size(854, 598)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.ResumeLayout(False)

    End Sub
End Class

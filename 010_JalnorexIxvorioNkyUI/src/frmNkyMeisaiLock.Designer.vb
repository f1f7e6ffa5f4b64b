<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyMeisaiLock
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'Form は Dispose をオーバーライドして、コンポーネントのリストをクリーンアップします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMeisaiLock))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisaiIkkatsuLock1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisaiIkkatsuLock2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisaiIkkatsuLock3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMeisaiIkkatsuLock4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10KeyText = "開始"
        Me.uclBaseFunction.F9KeyText = "一括解除"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.AcceptsFocus = False
        Me.btnAffirmation.AutoRepeat = True
        Me.btnAffirmation.Visible = False
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'lblMainTitle
        '
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(16, 48)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(154, 20)
        Me.lblMainTitle.TabIndex = 501
        Me.lblMainTitle.Text = "給与明細確定処理"
        '
        'lblMeisaiIkkatsuLock1
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMeisaiIkkatsuLock1.Appearance = Appearance1
        Me.lblMeisaiIkkatsuLock1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuLock1.JustifyFull = True
        Me.lblMeisaiIkkatsuLock1.Location = New System.Drawing.Point(147, 173)
        Me.lblMeisaiIkkatsuLock1.Name = "lblMeisaiIkkatsuLock1"
        Me.lblMeisaiIkkatsuLock1.Size = New System.Drawing.Size(690, 36)
        Me.lblMeisaiIkkatsuLock1.TabIndex = 502
        Me.lblMeisaiIkkatsuLock1.Text = "XX月の登録済みの給与明細を確定(全社員の明細をロック)します。"
        '
        'lblMeisaiIkkatsuLock2
        '
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMeisaiIkkatsuLock2.Appearance = Appearance2
        Me.lblMeisaiIkkatsuLock2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuLock2.JustifyFull = True
        Me.lblMeisaiIkkatsuLock2.Location = New System.Drawing.Point(147, 215)
        Me.lblMeisaiIkkatsuLock2.Name = "lblMeisaiIkkatsuLock2"
        Me.lblMeisaiIkkatsuLock2.Size = New System.Drawing.Size(544, 26)
        Me.lblMeisaiIkkatsuLock2.TabIndex = 503
        Me.lblMeisaiIkkatsuLock2.Text = "処理を開始する場合、[Ｆ１０：開始]を押下してください。"
        '
        'lblMeisaiIkkatsuLock3
        '
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMeisaiIkkatsuLock3.Appearance = Appearance3
        Me.lblMeisaiIkkatsuLock3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuLock3.JustifyFull = True
        Me.lblMeisaiIkkatsuLock3.Location = New System.Drawing.Point(147, 307)
        Me.lblMeisaiIkkatsuLock3.Name = "lblMeisaiIkkatsuLock3"
        Me.lblMeisaiIkkatsuLock3.Size = New System.Drawing.Size(690, 26)
        Me.lblMeisaiIkkatsuLock3.TabIndex = 504
        Me.lblMeisaiIkkatsuLock3.Text = "再度XX月の給与明細を入力したい場合はロックの解除が必要です。"
        '
        'lblMeisaiIkkatsuLock4
        '
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMeisaiIkkatsuLock4.Appearance = Appearance4
        Me.lblMeisaiIkkatsuLock4.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuLock4.JustifyFull = True
        Me.lblMeisaiIkkatsuLock4.Location = New System.Drawing.Point(147, 339)
        Me.lblMeisaiIkkatsuLock4.Name = "lblMeisaiIkkatsuLock4"
        Me.lblMeisaiIkkatsuLock4.Size = New System.Drawing.Size(757, 26)
        Me.lblMeisaiIkkatsuLock4.TabIndex = 505
        Me.lblMeisaiIkkatsuLock4.Text = "全社員のロックを一括解除する場合は、[Ｆ９：一括解除]をおこなってください。"
        '
        'frmNkyMeisaiLock
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblMeisaiIkkatsuLock4)
        Me.Controls.Add(Me.lblMeisaiIkkatsuLock3)
        Me.Controls.Add(Me.lblMeisaiIkkatsuLock2)
        Me.Controls.Add(Me.lblMeisaiIkkatsuLock1)
        Me.Controls.Add(Me.lblMainTitle)
        Me.IsSetKoteiGuide = False
        Me.Name = "frmNkyMeisaiLock"
        Me.Text = "給与明細一括ロック"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuLock1, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuLock2, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuLock3, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuLock4, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMeisaiIkkatsuLock1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMeisaiIkkatsuLock2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMeisaiIkkatsuLock4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMeisaiIkkatsuLock3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

Option Strict Off
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("12.1.0")> _
Partial Class frmNkyMeisaiAllReCalc
#Region " Windows フォーム デザイナーで生成されたコード "

	Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

	Public Sub New()
		MyBase.New()

		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()

	End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
	Friend WithEvents lblMeisaiIkkatsuCalc1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
	Friend WithEvents lblMeisaiIkkatsuCalc2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
	Friend WithEvents lbMeisailIkkatsuCalc3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

	'メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponent()
        Dim JalnorexLabel2Appearance1 As New Infragistics.Win.Appearance
        Dim JalnorexLabel3Appearance1 As New Infragistics.Win.Appearance
        Dim JalnorexLabel1Appearance1 As New Infragistics.Win.Appearance
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMeisaiIkkatsuCalc1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMeisaiIkkatsuCalc2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lbMeisailIkkatsuCalc3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10KeyText = "開始"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.AcceptsFocus = False
        Me.btnAffirmation.AutoRepeat = True
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.Visible = False
        Me.staNky.Name = "staNky"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Me.uclBaseHeader.Name = "uclBaseHeader"
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.DockPadding.All = 1
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 561)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        Me.lblKoteGuide.TabIndex = 500
        Me.lblKoteGuide.TabStop = False
        '
        'lblMainTitle
        '
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(16, 48)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(154, 20)
        Me.lblMainTitle.TabIndex = 501
        Me.lblMainTitle.Text = "給与明細一括再計算"
        '
        'lblMeisaiIkkatsuCalc1
        '
        JalnorexLabel2Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        JalnorexLabel2Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMeisaiIkkatsuCalc1.Appearance = JalnorexLabel2Appearance1
        Me.lblMeisaiIkkatsuCalc1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuCalc1.JustifyFull = True
        Me.lblMeisaiIkkatsuCalc1.Location = New System.Drawing.Point(170, 172)
        Me.lblMeisaiIkkatsuCalc1.Name = "lblMeisaiIkkatsuCalc1"
        Me.lblMeisaiIkkatsuCalc1.Size = New System.Drawing.Size(550, 36)
        Me.lblMeisaiIkkatsuCalc1.TabIndex = 502
        Me.lblMeisaiIkkatsuCalc1.Text = "XX月の登録済みの給与明細を全社員再計算します。"
        '
        'lblMeisaiIkkatsuCalc2
        '
        JalnorexLabel3Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        JalnorexLabel3Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMeisaiIkkatsuCalc2.Appearance = JalnorexLabel3Appearance1
        Me.lblMeisaiIkkatsuCalc2.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMeisaiIkkatsuCalc2.JustifyFull = True
        Me.lblMeisaiIkkatsuCalc2.Location = New System.Drawing.Point(170, 214)
        Me.lblMeisaiIkkatsuCalc2.Name = "lblMeisaiIkkatsuCalc2"
        Me.lblMeisaiIkkatsuCalc2.Size = New System.Drawing.Size(498, 26)
        Me.lblMeisaiIkkatsuCalc2.TabIndex = 503
        Me.lblMeisaiIkkatsuCalc2.Text = "（社員数によっては時間がかかる場合があります。）"
        '
        'lbMeisailIkkatsuCalc3
        '
        JalnorexLabel1Appearance1.TextHAlign = Infragistics.Win.HAlign.Center
        JalnorexLabel1Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lbMeisailIkkatsuCalc3.Appearance = JalnorexLabel1Appearance1
        Me.lbMeisailIkkatsuCalc3.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbMeisailIkkatsuCalc3.JustifyFull = True
        Me.lbMeisailIkkatsuCalc3.Location = New System.Drawing.Point(170, 306)
        Me.lbMeisailIkkatsuCalc3.Name = "lbMeisailIkkatsuCalc3"
        Me.lbMeisailIkkatsuCalc3.Size = New System.Drawing.Size(574, 26)
        Me.lbMeisailIkkatsuCalc3.TabIndex = 504
        Me.lbMeisailIkkatsuCalc3.Text = "処理を開始する場合、[Ｆ１０：開始]を押下してください。"
        '
        'frmNkyMeisaiAllReCalc
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lbMeisailIkkatsuCalc3)
        Me.Controls.Add(Me.lblMeisaiIkkatsuCalc2)
        Me.Controls.Add(Me.lblMeisaiIkkatsuCalc1)
        Me.Controls.Add(Me.lblMainTitle)
        Me.IsSetKoteiGuide = False
        Me.Name = "frmNkyMeisaiAllReCalc"
        Me.Text = "給与明細一括再計算"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuCalc1, 0)
        Me.Controls.SetChildIndex(Me.lblMeisaiIkkatsuCalc2, 0)
        Me.Controls.SetChildIndex(Me.lbMeisailIkkatsuCalc3, 0)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

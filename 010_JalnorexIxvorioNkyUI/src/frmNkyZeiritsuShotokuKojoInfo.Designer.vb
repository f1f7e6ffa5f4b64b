<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyZeiritsuShotokuKojoInfo
	Inherits frmNkyTreePageBase

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	Friend WithEvents lblZeiritsuKotsuInfo As Framework.UI.JalnorexLabel
	Friend WithEvents dgdKyuyoSyutokuKojo As GrapeCity.Win.ElTabelle.WorkBook
	Friend WithEvents linTop As Framework.UI.JalnorexLine
	Friend WithEvents linBottom As Framework.UI.JalnorexLine
	Friend WithEvents linLeft As Framework.UI.JalnorexLine
	Friend WithEvents linRight As Framework.UI.JalnorexLine
	Friend WithEvents shtKyuyoSyutokuKojo As Framework.UI.JalnorexSheetEx
	Friend WithEvents lblTekiyoDate As Framework.UI.JalnorexLabel

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuShotokuKojoInfo))
		Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
		Me.lblZeiritsuKotsuInfo = New Framework.UI.JalnorexLabel()
		Me.dgdKyuyoSyutokuKojo = New GrapeCity.Win.ElTabelle.WorkBook()
		Me.shtKyuyoSyutokuKojo = New Framework.UI.JalnorexSheetEx()
		Me.linTop = New Framework.UI.JalnorexLine()
		Me.linBottom = New Framework.UI.JalnorexLine()
		Me.linLeft = New Framework.UI.JalnorexLine()
		Me.linRight = New Framework.UI.JalnorexLine()
		Me.lblTekiyoDate = New Framework.UI.JalnorexLabel()
		Me.dgdKyuyoSyutokuKojo.SuspendLayout()
		CType(Me.shtKyuyoSyutokuKojo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'btnAffirmation
		'
		Me.btnAffirmation.TabIndex = 2
		'
		'lblZeiritsuKotsuInfo
		'
		Appearance1.TextVAlignAsString = "Middle"
		Me.lblZeiritsuKotsuInfo.Appearance = Appearance1
		Me.lblZeiritsuKotsuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblZeiritsuKotsuInfo.Location = New System.Drawing.Point(8, 16)
		Me.lblZeiritsuKotsuInfo.Name = "lblZeiritsuKotsuInfo"
		Me.lblZeiritsuKotsuInfo.Size = New System.Drawing.Size(112, 24)
		Me.lblZeiritsuKotsuInfo.TabIndex = 1645
		Me.lblZeiritsuKotsuInfo.Text = "給与所得控除"
		'
		'dgdKyuyoSyutokuKojo
		'
		Me.dgdKyuyoSyutokuKojo.AllowTabsResize = False
		Me.dgdKyuyoSyutokuKojo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.dgdKyuyoSyutokuKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
		Me.dgdKyuyoSyutokuKojo.Controls.Add(Me.shtKyuyoSyutokuKojo)
		Me.dgdKyuyoSyutokuKojo.Location = New System.Drawing.Point(64, 48)
		Me.dgdKyuyoSyutokuKojo.Name = "dgdKyuyoSyutokuKojo"
		Me.dgdKyuyoSyutokuKojo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.dgdKyuyoSyutokuKojo.ShowTabs = False
		Me.dgdKyuyoSyutokuKojo.Size = New System.Drawing.Size(640, 160)
		Me.dgdKyuyoSyutokuKojo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.dgdKyuyoSyutokuKojo.TabIndex = 1
		'
		'shtKyuyoSyutokuKojo
		'
		Me.shtKyuyoSyutokuKojo.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.shtKyuyoSyutokuKojo.CustomToolTipInfo = SheetToolTipDataCollection1
		Me.shtKyuyoSyutokuKojo.Data = CType(resources.GetObject("shtKyuyoSyutokuKojo.Data"), GrapeCity.Win.ElTabelle.SheetData)
		Me.shtKyuyoSyutokuKojo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Input
		Me.shtKyuyoSyutokuKojo.HoldBackColor = System.Drawing.Color.Empty
		Me.shtKyuyoSyutokuKojo.HoldForeColor = System.Drawing.Color.Empty
		Me.shtKyuyoSyutokuKojo.Location = New System.Drawing.Point(0, 0)
		Me.shtKyuyoSyutokuKojo.Name = "shtKyuyoSyutokuKojo"
		Me.shtKyuyoSyutokuKojo.Size = New System.Drawing.Size(623, 160)
		Me.shtKyuyoSyutokuKojo.TabIndex = 1
		Me.shtKyuyoSyutokuKojo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
		'
		'linTop
		'
		Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
		Me.linTop.Location = New System.Drawing.Point(64, 48)
		Me.linTop.Name = "linTop"
		Me.linTop.Size = New System.Drawing.Size(623, 1)
		Me.linTop.TabIndex = 1706
		Me.linTop.TabStop = False
		'
		'linBottom
		'
		Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
		Me.linBottom.Location = New System.Drawing.Point(64, 207)
		Me.linBottom.Name = "linBottom"
		Me.linBottom.Size = New System.Drawing.Size(623, 1)
		Me.linBottom.TabIndex = 1707
		Me.linBottom.TabStop = False
		'
		'linLeft
		'
		Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
		Me.linLeft.Location = New System.Drawing.Point(64, 48)
		Me.linLeft.Name = "linLeft"
		Me.linLeft.Size = New System.Drawing.Size(1, 160)
		Me.linLeft.TabIndex = 1708
		Me.linLeft.TabStop = False
		'
		'linRight
		'
		Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
		Me.linRight.Location = New System.Drawing.Point(686, 48)
		Me.linRight.Name = "linRight"
		Me.linRight.Size = New System.Drawing.Size(1, 160)
		Me.linRight.TabIndex = 1709
		Me.linRight.TabStop = False
		'
		'lblTekiyoDate
		'
		Appearance2.TextVAlignAsString = "Middle"
		Me.lblTekiyoDate.Appearance = Appearance2
		Me.lblTekiyoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblTekiyoDate.Location = New System.Drawing.Point(120, 16)
		Me.lblTekiyoDate.Name = "lblTekiyoDate"
		Me.lblTekiyoDate.Size = New System.Drawing.Size(184, 24)
		Me.lblTekiyoDate.TabIndex = 0
		'
		'frmNkyZeiritsuShotokuKojoInfo
		'
		Me.Controls.Add(Me.lblTekiyoDate)
		Me.Controls.Add(Me.linRight)
		Me.Controls.Add(Me.linLeft)
		Me.Controls.Add(Me.linBottom)
		Me.Controls.Add(Me.linTop)
		Me.Controls.Add(Me.dgdKyuyoSyutokuKojo)
		Me.Controls.Add(Me.lblZeiritsuKotsuInfo)
		Me.Name = "frmNkyZeiritsuShotokuKojoInfo"
		Me.Controls.SetChildIndex(Me.lblZeiritsuKotsuInfo, 0)
		Me.Controls.SetChildIndex(Me.dgdKyuyoSyutokuKojo, 0)
		Me.Controls.SetChildIndex(Me.linTop, 0)
		Me.Controls.SetChildIndex(Me.linBottom, 0)
		Me.Controls.SetChildIndex(Me.linLeft, 0)
		Me.Controls.SetChildIndex(Me.linRight, 0)
		Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
		Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
		Me.dgdKyuyoSyutokuKojo.ResumeLayout(False)
		CType(Me.shtKyuyoSyutokuKojo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class

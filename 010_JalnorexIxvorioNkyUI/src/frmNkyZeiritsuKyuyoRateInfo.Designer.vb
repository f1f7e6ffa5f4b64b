Partial Class frmNkyZeiritsuKyuyoRateInfo
    Inherits frmNkyTreePageBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents lblZeiritsuKyuyoRateInfo As Framework.UI.JalnorexLabel
    Friend WithEvents dgdKyuyoRate As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblTekiyoDate As Framework.UI.JalnorexLabel
    Friend WithEvents shtKyuyoRate As Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim sheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuKyuyoRateInfo))
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblZeiritsuKyuyoRateInfo = New Framework.UI.JalnorexLabel
        Me.linRight = New Framework.UI.JalnorexLine
        Me.linLeft = New Framework.UI.JalnorexLine
        Me.linBottom = New Framework.UI.JalnorexLine
        Me.linTop = New Framework.UI.JalnorexLine
        Me.dgdKyuyoRate = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKyuyoRate = New Framework.UI.JalnorexSheetEx
        Me.lblTekiyoDate = New Framework.UI.JalnorexLabel
        Me.dgdKyuyoRate.SuspendLayout()
        CType(Me.shtKyuyoRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 2
        '
        'lblZeiritsuKyuyoRateInfo
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblZeiritsuKyuyoRateInfo.Appearance = appearance1
        Me.lblZeiritsuKyuyoRateInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuKyuyoRateInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuKyuyoRateInfo.Name = "lblZeiritsuKyuyoRateInfo"
        Me.lblZeiritsuKyuyoRateInfo.Size = New System.Drawing.Size(88, 24)
        Me.lblZeiritsuKyuyoRateInfo.TabIndex = 1646
        Me.lblZeiritsuKyuyoRateInfo.Text = "給与税率表"
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linRight.Location = New System.Drawing.Point(618, 50)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 176)
        Me.linRight.TabIndex = 1714
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linLeft.Location = New System.Drawing.Point(64, 50)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 176)
        Me.linLeft.TabIndex = 1713
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linBottom.Location = New System.Drawing.Point(64, 225)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(555, 1)
        Me.linBottom.TabIndex = 1712
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linTop.Location = New System.Drawing.Point(64, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(554, 1)
        Me.linTop.TabIndex = 1711
        Me.linTop.TabStop = False
        '
        'dgdKyuyoRate
        '
        Me.dgdKyuyoRate.AllowTabsResize = False
        Me.dgdKyuyoRate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Top), System.Windows.Forms.AnchorStyles)
        Me.dgdKyuyoRate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyuyoRate.Controls.Add(Me.shtKyuyoRate)
        Me.dgdKyuyoRate.Location = New System.Drawing.Point(64, 48)
        Me.dgdKyuyoRate.Name = "dgdKyuyoRate"
        Me.dgdKyuyoRate.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyuyoRate.ShowTabs = False
        Me.dgdKyuyoRate.Size = New System.Drawing.Size(572, 178)
        Me.dgdKyuyoRate.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyuyoRate.TabIndex = 1
        '
        'shtKyuyoRate
        '
        Me.shtKyuyoRate.Anchor = System.Windows.Forms.AnchorStyles.None
        sheetToolTipDataCollection1.TooltipForIslands = CType(resources.GetObject("sheetToolTipDataCollection1.TooltipForIslands"), GrapeCity.Win.ElTabelle.ToolTipIslandCollection)
        sheetToolTipDataCollection1.TooltipForSpreadsheet = CType(resources.GetObject("sheetToolTipDataCollection1.TooltipForSpreadsheet"), GrapeCity.Win.ElTabelle.ToolTipCellCollection)
        Me.shtKyuyoRate.CustomToolTipInfo = sheetToolTipDataCollection1
        Me.shtKyuyoRate.Data = CType(resources.GetObject("shtKyuyoRate.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyuyoRate.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Form1
        Me.shtKyuyoRate.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyuyoRate.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyuyoRate.Location = New System.Drawing.Point(0, 0)
        Me.shtKyuyoRate.Name = "shtKyuyoRate"
        Me.shtKyuyoRate.Size = New System.Drawing.Size(555, 178)
        Me.shtKyuyoRate.TabIndex = 1
        Me.shtKyuyoRate.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTekiyoDate
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.lblTekiyoDate.Appearance = appearance2
        Me.lblTekiyoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoDate.Location = New System.Drawing.Point(120, 16)
        Me.lblTekiyoDate.Name = "lblTekiyoDate"
        Me.lblTekiyoDate.Size = New System.Drawing.Size(184, 24)
        Me.lblTekiyoDate.TabIndex = 0
        Me.lblTekiyoDate.Text = "【平成27年1月1日以後適用分】"
        '
        'frmNkyZeiritsuKyuyoRateInfo
        '
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.lblTekiyoDate)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdKyuyoRate)
        Me.Controls.Add(Me.lblZeiritsuKyuyoRateInfo)
        Me.Name = "frmNkyZeiritsuKyuyoRateInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblZeiritsuKyuyoRateInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdKyuyoRate, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.dgdKyuyoRate.ResumeLayout(False)
        CType(Me.shtKyuyoRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyZeiritsuOtsuShoyoInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblZeiritsuOtsuShoyoInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdOtsuShoyoInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtOtsuShoyoInfo As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblTekiyoDate As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance
        Dim shtOtsuShoyoInfo_Data As System.ComponentModel.ComponentResourceManager
        Dim SheetToolTipDataCollection2 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        shtOtsuShoyoInfo_Data = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuOtsuShoyoInfo))
        appearance2 = New Infragistics.Win.Appearance
        Me.lblZeiritsuOtsuShoyoInfo = New Framework.UI.JalnorexLabel
        Me.linRight = New Framework.UI.JalnorexLine
        Me.linLeft = New Framework.UI.JalnorexLine
        Me.linBottom = New Framework.UI.JalnorexLine
        Me.linTop = New Framework.UI.JalnorexLine
        Me.dgdOtsuShoyoInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtOtsuShoyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblTekiyoDate = New Framework.UI.JalnorexLabel
        Me.dgdOtsuShoyoInfo.SuspendLayout()
        CType(Me.shtOtsuShoyoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 2
        '
        'lblZeiritsuOtsuShoyoInfo
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblZeiritsuOtsuShoyoInfo.Appearance = appearance1
        Me.lblZeiritsuOtsuShoyoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuOtsuShoyoInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuOtsuShoyoInfo.Name = "lblZeiritsuOtsuShoyoInfo"
        Me.lblZeiritsuOtsuShoyoInfo.Size = New System.Drawing.Size(120, 24)
        Me.lblZeiritsuOtsuShoyoInfo.TabIndex = 1648
        Me.lblZeiritsuOtsuShoyoInfo.Text = "賞与乙欄税額表"
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(403, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 137)
        Me.linRight.TabIndex = 1719
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(64, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 137)
        Me.linLeft.TabIndex = 1718
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(64, 185)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(340, 1)
        Me.linBottom.TabIndex = 1717
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(64, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(340, 1)
        Me.linTop.TabIndex = 1716
        Me.linTop.TabStop = False
        '
        'dgdOtsuShoyoInfo
        '
        Me.dgdOtsuShoyoInfo.AllowTabsResize = False
        Me.dgdOtsuShoyoInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdOtsuShoyoInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdOtsuShoyoInfo.Controls.Add(Me.shtOtsuShoyoInfo)
        Me.dgdOtsuShoyoInfo.Location = New System.Drawing.Point(64, 48)
        Me.dgdOtsuShoyoInfo.Name = "dgdOtsuShoyoInfo"
        Me.dgdOtsuShoyoInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdOtsuShoyoInfo.ShowTabs = False
        Me.dgdOtsuShoyoInfo.Size = New System.Drawing.Size(357, 139)
        Me.dgdOtsuShoyoInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdOtsuShoyoInfo.TabIndex = 1
        '
        'shtOtsuShoyoInfo
        '
        Me.shtOtsuShoyoInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtOtsuShoyoInfo.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtOtsuShoyoInfo.Data = CType(shtOtsuShoyoInfo_Data.GetObject("shtOtsuShoyoInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtOtsuShoyoInfo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.ToolTip
        Me.shtOtsuShoyoInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtOtsuShoyoInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtOtsuShoyoInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtOtsuShoyoInfo.Name = "shtOtsuShoyoInfo"
        Me.shtOtsuShoyoInfo.Size = New System.Drawing.Size(340, 139)
        Me.shtOtsuShoyoInfo.TabIndex = 1
        Me.shtOtsuShoyoInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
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
        '
        'frmNkyZeiritsuOtsuShoyoInfo
        '
        Me.Controls.Add(Me.lblTekiyoDate)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdOtsuShoyoInfo)
        Me.Controls.Add(Me.lblZeiritsuOtsuShoyoInfo)
        Me.Name = "frmNkyZeiritsuOtsuShoyoInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblZeiritsuOtsuShoyoInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdOtsuShoyoInfo, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
        Me.dgdOtsuShoyoInfo.ResumeLayout(False)
        CType(Me.shtOtsuShoyoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

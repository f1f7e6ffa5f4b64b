<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Class frmNkyBankInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblBankInfoEntry As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents dgdBankInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyBankInfoEntry))
        Me.lblBankInfoEntry = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdBankInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdBankInfo.SuspendLayout()
        CType(Me.shtBankInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F5KeyText = "引用"
        Me.uclBaseFunction.F6KeyText = "行追加"
        Me.uclBaseFunction.F7KeyText = "行挿入"
        Me.uclBaseFunction.F8KeyText = "行削除"
        Me.uclBaseFunction.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        Me.uclBaseFunction.SF6KeyText = "並び替え"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 2
        '
        'staNky
        '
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
        'lblBankInfoEntry
        '
        Appearance12.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblBankInfoEntry.Appearance = Appearance12
        Me.lblBankInfoEntry.BackColor = System.Drawing.Color.Transparent
        Me.lblBankInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBankInfoEntry.Location = New System.Drawing.Point(8, 48)
        Me.lblBankInfoEntry.Name = "lblBankInfoEntry"
        Me.lblBankInfoEntry.Size = New System.Drawing.Size(152, 24)
        Me.lblBankInfoEntry.TabIndex = 10
        Me.lblBankInfoEntry.Text = "銀行情報登録・訂正"
        '
        'dgdBankInfo
        '
        Me.dgdBankInfo.AllowTabsResize = False
        Me.dgdBankInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdBankInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdBankInfo.Controls.Add(Me.shtBankInfo)
        Me.dgdBankInfo.Location = New System.Drawing.Point(16, 72)
        Me.dgdBankInfo.Name = "dgdBankInfo"
        Me.dgdBankInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdBankInfo.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Office2003
        Me.dgdBankInfo.ShowTabs = False
        Me.dgdBankInfo.Size = New System.Drawing.Size(984, 480)
        Me.dgdBankInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdBankInfo.TabIndex = 1
        '
        'shtBankInfo
        '
        Me.shtBankInfo.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Office97
        Me.shtBankInfo.Data = CType(resources.GetObject("shtBankInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtBankInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtBankInfo.ExitOnArrows = True
        Me.shtBankInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.F7KeyGuide
        Me.shtBankInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtBankInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtBankInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtBankInfo.MaxColumns = 6
        Me.shtBankInfo.MaxRows = 23
        Me.shtBankInfo.Name = "shtBankInfo"
        Me.shtBankInfo.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.CurrentBlock
        Me.shtBankInfo.Size = New System.Drawing.Size(967, 480)
        Me.shtBankInfo.TabIndex = 1
        Me.shtBankInfo.Text = "Sheet1"
        Me.shtBankInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(16, 72)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(967, 1)
        Me.linTop.TabIndex = 13
        Me.linTop.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 72)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 480)
        Me.linLeft.TabIndex = 14
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(982, 72)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 480)
        Me.linRight.TabIndex = 15
        Me.linRight.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 551)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(967, 1)
        Me.linBottom.TabIndex = 16
        Me.linBottom.TabStop = False
        '
        'frmNkyBankInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdBankInfo)
        Me.Controls.Add(Me.lblBankInfoEntry)
        Me.Name = "frmNkyBankInfoEntry"
        Me.Text = "銀行情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblBankInfoEntry, 0)
        Me.Controls.SetChildIndex(Me.dgdBankInfo, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.dgdBankInfo.ResumeLayout(False)
        CType(Me.shtBankInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

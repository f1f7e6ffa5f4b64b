<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyFurikomiInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームが Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents chkFurikanaHyoji As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents dgdFurikomi As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblFurikomiInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents LinTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents shtFurikomi As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。 
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Jalnorex.Ixvorio.Nky.UI.frmNkyFurikomiInfoEntry))
        Me.lblFurikomiInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.chkFurikanaHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
        Me.dgdFurikomi = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtFurikomi = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.LinTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdFurikomi.SuspendLayout()
        CType(Me.shtFurikomi, System.ComponentModel.ISupportInitialize).BeginInit()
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
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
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
        'lblFurikomiInfo
        '
        Appearance26.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblFurikomiInfo.Appearance = Appearance26
        Me.lblFurikomiInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblFurikomiInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFurikomiInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblFurikomiInfo.Name = "lblFurikomiInfo"
        Me.lblFurikomiInfo.Size = New System.Drawing.Size(176, 24)
        Me.lblFurikomiInfo.TabIndex = 9
        Me.lblFurikomiInfo.Text = "振込元銀行情報登録・訂正"
        '
        'chkFurikanaHyoji
        '
        Me.chkFurikanaHyoji.Location = New System.Drawing.Point(16, 80)
        Me.chkFurikanaHyoji.Name = "chkFurikanaHyoji"
        Me.chkFurikanaHyoji.Size = New System.Drawing.Size(176, 24)
        Me.chkFurikanaHyoji.TabIndex = 101
        Me.chkFurikanaHyoji.Text = "銀行支店フリガナ表示"
        '
        'dgdFurikomi
        '
        Me.dgdFurikomi.AllowTabsResize = False
        Me.dgdFurikomi.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdFurikomi.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdFurikomi.Controls.Add(Me.shtFurikomi)
        Me.dgdFurikomi.Location = New System.Drawing.Point(16, 104)
        Me.dgdFurikomi.Name = "dgdFurikomi"
        Me.dgdFurikomi.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.RequiredHV
        Me.dgdFurikomi.ShowTabs = False
        Me.dgdFurikomi.Size = New System.Drawing.Size(985, 457)
        Me.dgdFurikomi.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdFurikomi.TabIndex = 1
        '
        'shtFurikomi
        '
        Me.shtFurikomi.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.[False]
        Me.shtFurikomi.Data = CType(resources.GetObject("shtFurikomi.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtFurikomi.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtFurikomi.ExitOnArrows = True
        Me.shtFurikomi.FreezeColumns = 5
        Me.shtFurikomi.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Right
        Me.shtFurikomi.HoldBackColor = System.Drawing.Color.Empty
        Me.shtFurikomi.HoldForeColor = System.Drawing.Color.Empty
        Me.shtFurikomi.Location = New System.Drawing.Point(0, 0)
        Me.shtFurikomi.MaxColumns = 12
        Me.shtFurikomi.MaxRows = 20
        Me.shtFurikomi.Name = "shtFurikomi"
        Me.shtFurikomi.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.TotalRow
        Me.shtFurikomi.Size = New System.Drawing.Size(968, 440)
        Me.shtFurikomi.TabIndex = 1
        Me.shtFurikomi.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LinTop
        '
        Me.LinTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.LinTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.LinTop.Location = New System.Drawing.Point(16, 104)
        Me.LinTop.Name = "LinTop"
        Me.LinTop.Size = New System.Drawing.Size(967, 1)
        Me.LinTop.TabIndex = 13
        Me.LinTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 543)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(967, 1)
        Me.linBottom.TabIndex = 14
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 104)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 440)
        Me.linLeft.TabIndex = 15
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(983, 104)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 440)
        Me.linRight.TabIndex = 16
        Me.linRight.TabStop = False
        '
        'frmNkyFurikomiInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.LinTop)
        Me.Controls.Add(Me.dgdFurikomi)
        Me.Controls.Add(Me.chkFurikanaHyoji)
        Me.Controls.Add(Me.lblFurikomiInfo)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmNkyFurikomiInfoEntry"
        Me.Text = "振込元銀行情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiInfo, 0)
        Me.Controls.SetChildIndex(Me.chkFurikanaHyoji, 0)
        Me.Controls.SetChildIndex(Me.dgdFurikomi, 0)
        Me.Controls.SetChildIndex(Me.LinTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdFurikomi.ResumeLayout(False)
        CType(Me.shtFurikomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

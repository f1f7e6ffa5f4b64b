Partial Class frmNkyShoyoShikyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'フォームは、Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents shtShikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents dgdShikyu As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblShoyoShikyuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyShoyoShikyuInfo))
        Me.lblShoyoShikyuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdShikyu = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdShikyu.SuspendLayout()
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        '
        'lblShoyoShikyuInfo
        '
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblShoyoShikyuInfo.Appearance = Appearance1
        Me.lblShoyoShikyuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblShoyoShikyuInfo.Name = "lblShoyoShikyuInfo"
        Me.lblShoyoShikyuInfo.Size = New System.Drawing.Size(98, 24)
        Me.lblShoyoShikyuInfo.TabIndex = 1643
        Me.lblShoyoShikyuInfo.Text = "支給項目情報"
        '
        'dgdShikyu
        '
        Me.dgdShikyu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdShikyu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShikyu.Controls.Add(Me.shtShikyu)
        Me.dgdShikyu.KeepHighlighted = False
        Me.dgdShikyu.Location = New System.Drawing.Point(24, 48)
        Me.dgdShikyu.Name = "dgdShikyu"
        Me.dgdShikyu.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShikyu.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Office2010
        Me.dgdShikyu.ShowTabs = False
        Me.dgdShikyu.Size = New System.Drawing.Size(802, 440)
        Me.dgdShikyu.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShikyu.TabIndex = 1
        '
        'shtShikyu
        '
        Me.shtShikyu.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Office2010
        Me.shtShikyu.Data = CType(resources.GetObject("shtShikyu.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShikyu.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtShikyu.ExitOnArrows = True
        Me.shtShikyu.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShikyu.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShikyu.Location = New System.Drawing.Point(0, 0)
        Me.shtShikyu.MaxColumns = 8
        Me.shtShikyu.MaxRows = 20
        Me.shtShikyu.Name = "shtShikyu"
        Me.shtShikyu.Size = New System.Drawing.Size(785, 440)
        Me.shtShikyu.TabIndex = 1
        Me.shtShikyu.Text = "shtKintai"
        Me.shtShikyu.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.CellHelp
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LineH
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(785, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LineH
        Me.linBottom.Location = New System.Drawing.Point(24, 487)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(785, 1)
        Me.linBottom.TabIndex = 1646
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LineV
        Me.linLeft.Location = New System.Drawing.Point(24, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 439)
        Me.linLeft.TabIndex = 1647
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LineV
        Me.linRight.Location = New System.Drawing.Point(808, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 439)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyShoyoShikyuInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdShikyu)
        Me.Controls.Add(Me.lblShoyoShikyuInfo)
        Me.Name = "frmNkyShoyoShikyuInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoShikyuInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdShikyu, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdShikyu.ResumeLayout(False)
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

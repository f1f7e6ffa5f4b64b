Partial Class frmNkyKyuyoTankaInfo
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents dgdTanka As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtTanka As Framework.UI.JalnorexSheetEx
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim gcAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyKyuyoTankaInfo))
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.dgdTanka = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtTanka = New Framework.UI.JalnorexSheetEx()
        Me.linTop = New Framework.UI.JalnorexLine()
        Me.linBottom = New Framework.UI.JalnorexLine()
        Me.linLeft = New Framework.UI.JalnorexLine()
        Me.linRight = New Framework.UI.JalnorexLine()
        Me.dgdTanka.SuspendLayout()
        CType(Me.shtTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        '
        'lblMainTitle
        '
        gcAppearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMainTitle.Appearance = gcAppearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "単価項目情報"
        '
        'dgdTanka
        '
        Me.dgdTanka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdTanka.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdTanka.Controls.Add(Me.shtTanka)
        Me.dgdTanka.KeepHighlighted = False
        Me.dgdTanka.Location = New System.Drawing.Point(24, 48)
        Me.dgdTanka.Name = "dgdTanka"
        Me.dgdTanka.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdTanka.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Flat
        Me.dgdTanka.ShowTabs = False
        Me.dgdTanka.Size = New System.Drawing.Size(456, 419)
        Me.dgdTanka.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdTanka.TabIndex = 1
        '
        'shtTanka
        '
        Me.shtTanka.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Office2007
        Me.shtTanka.Data = CType(resources.GetObject("shtTanka.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtTanka.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtTanka.ExitOnArrows = True
        Me.shtTanka.HoldBackColor = System.Drawing.Color.Empty
        Me.shtTanka.HoldForeColor = System.Drawing.Color.Empty
        Me.shtTanka.Location = New System.Drawing.Point(0, 0)
        Me.shtTanka.MaxColumns = 4
        Me.shtTanka.MaxRows = 20
        Me.shtTanka.Name = "shtTanka"
        Me.shtTanka.Size = New System.Drawing.Size(439, 419)
        Me.shtTanka.TabIndex = 1
        Me.shtTanka.Text = "shtKintai"
        Me.shtTanka.HelpKind = Framework.Data.FwkConst.SheetHelpKind.RuledLine
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(439, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 466)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(439, 1)
        Me.linBottom.TabIndex = 1646
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(24, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 419)
        Me.linLeft.TabIndex = 1647
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(462, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 419)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyKyuyoTankaInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdTanka)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoTankaInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdTanka, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdTanka.ResumeLayout(False)
        CType(Me.shtTanka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Partial Class frmNkyKyuyoKintaiInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyKyuyoKintaiInfo))
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.dgdKintai = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKintai = New Framework.UI.JalnorexSheetEx()
        Me.linTop = New Framework.UI.JalnorexLine()
        Me.linBottom = New Framework.UI.JalnorexLine()
        Me.linLeft = New Framework.UI.JalnorexLine()
        Me.linRight = New Framework.UI.JalnorexLine()
        Me.dgdKintai.SuspendLayout()
        CType(Me.shtKintai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        '
        'lblMainTitle
        '
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "勤怠項目情報"
        '
        'dgdKintai
        '
        Me.dgdKintai.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKintai.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKintai.Controls.Add(Me.shtKintai)
        Me.dgdKintai.KeepHighlighted = False
        Me.dgdKintai.Location = New System.Drawing.Point(24, 48)
        Me.dgdKintai.Name = "dgdKintai"
        Me.dgdKintai.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKintai.ScrollBarStyle = CType(1, GrapeCity.Win.ElTabelle.ScrollBarStyle)
        Me.dgdKintai.ShowTabs = False
        Me.dgdKintai.Size = New System.Drawing.Size(505, 420)
        Me.dgdKintai.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKintai.TabIndex = 1
        '
        'shtKintai
        '
        Me.shtKintai.CellsStyle = CType(3, GrapeCity.Win.ElTabelle.VisualStyle)
        Me.shtKintai.Data = CType(resources.GetObject("shtKintai.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKintai.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtKintai.ExitOnArrows = True
        Me.shtKintai.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKintai.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKintai.Location = New System.Drawing.Point(0, 0)
        Me.shtKintai.MaxColumns = 4
        Me.shtKintai.MaxRows = 24
        Me.shtKintai.Name = "shtKintai"
        Me.shtKintai.Size = New System.Drawing.Size(488, 420)
        Me.shtKintai.TabIndex = 1
        Me.shtKintai.Text = "shtKintai"
        Me.shtKintai.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Normal
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(487, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 467)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(487, 1)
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
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 1647
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(511, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyKyuyoKintaiInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdKintai)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoKintaiInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdKintai, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdKintai.ResumeLayout(False)
        CType(Me.shtKintai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents dgdKintai As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents shtKintai As Framework.UI.JalnorexSheetEx
End Class

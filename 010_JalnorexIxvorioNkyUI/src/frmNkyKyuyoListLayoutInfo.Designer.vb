Partial Class frmNkyKyuyoListLayoutInfo
    Inherits frmNkyTreePageBase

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

    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents btnUp As Framework.UI.JalnorexButton
    Friend WithEvents btnDown As Framework.UI.JalnorexButton
    Friend WithEvents dgdLayout As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtLayout As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblExplain As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyKyuyoListLayoutInfo))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.linRight = New Framework.UI.JalnorexLine()
        Me.linLeft = New Framework.UI.JalnorexLine()
        Me.linBottom = New Framework.UI.JalnorexLine()
        Me.linTop = New Framework.UI.JalnorexLine()
        Me.dgdLayout = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtLayout = New Framework.UI.JalnorexSheetEx()
        Me.btnUp = New Framework.UI.JalnorexButton()
        Me.btnDown = New Framework.UI.JalnorexButton()
        Me.lblExplain = New Framework.UI.JalnorexLabel()
        Me.dgdLayout.SuspendLayout()
        CType(Me.shtLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 3
        '
        'lblMainTitle
        '
        Appearance20.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMainTitle.Appearance = Appearance20
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(112, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "一覧レイアウト情報"
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linRight.Location = New System.Drawing.Point(728, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 459)
        Me.linRight.TabIndex = 1653
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linLeft.Location = New System.Drawing.Point(24, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 459)
        Me.linLeft.TabIndex = 1652
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.StraightLine
        Me.linBottom.Location = New System.Drawing.Point(24, 506)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(704, 1)
        Me.linBottom.TabIndex = 1651
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.StraightLine
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(704, 1)
        Me.linTop.TabIndex = 1650
        Me.linTop.TabStop = False
        '
        'dgdLayout
        '
        Me.dgdLayout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdLayout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdLayout.Controls.Add(Me.shtLayout)
        Me.dgdLayout.Location = New System.Drawing.Point(24, 48)
        Me.dgdLayout.Name = "dgdLayout"
        Me.dgdLayout.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdLayout.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.EmbeddedStyle
        Me.dgdLayout.ShowTabs = False
        Me.dgdLayout.Size = New System.Drawing.Size(722, 459)
        Me.dgdLayout.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdLayout.TabIndex = 0
        '
        'shtLayout
        '
        Me.shtLayout.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Office2007
        Me.shtLayout.Data = CType(resources.GetObject("shtLayout.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtLayout.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtLayout.ExitOnArrows = True
        Me.shtLayout.HelpKind = Framework.Data.FwkConst.SheetHelpKind.None
        Me.shtLayout.HoldBackColor = System.Drawing.Color.Empty
        Me.shtLayout.HoldForeColor = System.Drawing.Color.Empty
        Me.shtLayout.Location = New System.Drawing.Point(0, 0)
        Me.shtLayout.MaxColumns = 7
        Me.shtLayout.MaxRows = 1
        Me.shtLayout.Name = "shtLayout"
        Me.shtLayout.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.GridArea
        Me.shtLayout.SelectionType = GrapeCity.Win.ElTabelle.SelectionType.SingleRange
        Me.shtLayout.Size = New System.Drawing.Size(705, 459)
        Me.shtLayout.TabIndex = 1
        Me.shtLayout.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnUp
        '
        Me.btnUp.ExecuteEnterClick = False
        Me.btnUp.Location = New System.Drawing.Point(768, 248)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(70, 30)
        Me.btnUp.TabIndex = 1
        Me.btnUp.Text = "↑"
        '
        'btnDown
        '
        Me.btnDown.ExecuteEnterClick = False
        Me.btnDown.Location = New System.Drawing.Point(768, 296)
        Me.btnDown.MoveShiftEnter = True
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(70, 30)
        Me.btnDown.TabIndex = 2
        Me.btnDown.Text = "↓"
        '
        'lblExplain
        '
        Appearance21.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblExplain.Appearance = Appearance21
        Me.lblExplain.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExplain.Location = New System.Drawing.Point(144, 16)
        Me.lblExplain.Name = "lblExplain"
        Me.lblExplain.Size = New System.Drawing.Size(552, 32)
        Me.lblExplain.TabIndex = 1654
        Me.lblExplain.Text = "以下の指定レイアウトで給与一覧表・賃金台帳を出力する場合は出力指示画面の「F6：出力様式」" & _
            "より「一覧出力様式」で「レイアウト指定様式」を選択してください。"
        '
        'frmNkyKyuyoListLayoutInfo
        '
        Me.Controls.Add(Me.lblExplain)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdLayout)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoListLayoutInfo"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.dgdLayout, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.btnDown, 0)
        Me.Controls.SetChildIndex(Me.btnUp, 0)
        Me.Controls.SetChildIndex(Me.lblExplain, 0)
        Me.dgdLayout.ResumeLayout(False)
        CType(Me.shtLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

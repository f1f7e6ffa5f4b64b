Partial Class frmNkyKyuyoChoseiInfo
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

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdOther As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtOther As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyKyuyoChoseiInfo))
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdOther = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdOther.SuspendLayout()
        CType(Me.shtOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        '
        'lblMainTitle
        '
        Appearance6.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblMainTitle.Appearance = Appearance6
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "調整項目情報"
        '
        'dgdOther
        '
        Me.dgdOther.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdOther.Controls.Add(Me.shtOther)
        Me.dgdOther.KeepHighlighted = False
        Me.dgdOther.Location = New System.Drawing.Point(24, 48)
        Me.dgdOther.Name = "dgdOther"
        Me.dgdOther.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdOther.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Etched
        Me.dgdOther.ShowTabs = False
        Me.dgdOther.Size = New System.Drawing.Size(362, 60)
        Me.dgdOther.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdOther.TabIndex = 1
        '
        'shtOther
        '
        Me.shtOther.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Classic
        Me.shtOther.Data = CType(resources.GetObject("shtOther.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtOther.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtOther.ExitOnArrows = True
        Me.shtOther.HoldBackColor = System.Drawing.Color.Empty
        Me.shtOther.HoldForeColor = System.Drawing.Color.Empty
        Me.shtOther.Location = New System.Drawing.Point(0, 0)
        Me.shtOther.MaxColumns = 2
        Me.shtOther.MaxRows = 2
        Me.shtOther.Name = "shtOther"
        Me.shtOther.Size = New System.Drawing.Size(362, 60)
        Me.shtOther.TabIndex = 1
        Me.shtOther.Text = "shtOther"
        Me.shtOther.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.[String]
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(362, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 107)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(362, 1)
        Me.linBottom.TabIndex = 1646
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(24, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 59)
        Me.linLeft.TabIndex = 1647
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(385, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 59)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyKyuyoChoseiInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdOther)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoChoseiInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdOther, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdOther.ResumeLayout(False)
        CType(Me.shtOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

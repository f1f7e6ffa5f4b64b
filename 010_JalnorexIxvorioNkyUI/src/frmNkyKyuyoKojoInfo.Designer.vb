Partial Class frmNkyKyuyoKojoInfo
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

    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdKojo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyKyuyoKojoInfo))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdKojo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdKojo.SuspendLayout()
        CType(Me.shtKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMainTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(98, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "控除項目情報"
        '
        'dgdKojo
        '
        Me.dgdKojo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKojo.Controls.Add(Me.shtKojo)
        Me.dgdKojo.KeepHighlighted = False
        Me.dgdKojo.Location = New System.Drawing.Point(24, 48)
        Me.dgdKojo.Name = "dgdKojo"
        Me.dgdKojo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKojo.ShowTabs = False
        Me.dgdKojo.Size = New System.Drawing.Size(649, 440)
        Me.dgdKojo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKojo.TabIndex = 1
        '
        'shtKojo
        '
        Me.shtKojo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKojo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtKojo.Data = CType(resources.GetObject("shtKojo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKojo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.OnWindowButton
        Me.shtKojo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKojo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKojo.Location = New System.Drawing.Point(0, 0)
        Me.shtKojo.Name = "shtKojo"
        Me.shtKojo.Size = New System.Drawing.Size(632, 440)
        Me.shtKojo.TabIndex = 1
        Me.shtKojo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(631, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linBottom.Location = New System.Drawing.Point(24, 487)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(631, 1)
        Me.linBottom.TabIndex = 1646
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linLeft.Location = New System.Drawing.Point(24, 48)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 440)
        Me.linLeft.TabIndex = 1647
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linRight.Location = New System.Drawing.Point(655, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 440)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyKyuyoKojoInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdKojo)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoKojoInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.dgdKojo, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.dgdKojo.ResumeLayout(False)
        CType(Me.shtKojo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

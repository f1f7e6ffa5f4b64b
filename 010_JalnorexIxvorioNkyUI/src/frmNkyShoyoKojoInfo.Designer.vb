<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShoyoKojoInfo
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

    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents dgdKojo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblShoyoKojoInfo As Framework.UI.JalnorexLabel
    Friend WithEvents shtKojo As Framework.UI.JalnorexSheetEx
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyShoyoKojoInfo))
        Me.lblShoyoKojoInfo = New Framework.UI.JalnorexLabel
        Me.dgdKojo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKojo = New Framework.UI.JalnorexSheetEx
        Me.linTop = New Framework.UI.JalnorexLine
        Me.linBottom = New Framework.UI.JalnorexLine
        Me.linLeft = New Framework.UI.JalnorexLine
        Me.linRight = New Framework.UI.JalnorexLine
        Me.dgdKojo.SuspendLayout()
        CType(Me.shtKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 2
        '
        'lblShoyoKojoInfo
        '
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblShoyoKojoInfo.Appearance = Appearance1
        Me.lblShoyoKojoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoKojoInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblShoyoKojoInfo.Name = "lblShoyoKojoInfo"
        Me.lblShoyoKojoInfo.Size = New System.Drawing.Size(98, 24)
        Me.lblShoyoKojoInfo.TabIndex = 1643
        Me.lblShoyoKojoInfo.Text = "控除項目情報"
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
        Me.dgdKojo.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Selectable
        Me.dgdKojo.ShowTabs = False
        Me.dgdKojo.Size = New System.Drawing.Size(520, 420)
        Me.dgdKojo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKojo.TabIndex = 1
        '
        'shtKojo
        '
        Me.shtKojo.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.FormWithHeaders
        Me.shtKojo.Data = CType(resources.GetObject("shtKojo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKojo.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtKojo.ExitOnArrows = True
        Me.shtKojo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKojo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKojo.Location = New System.Drawing.Point(0, 0)
        Me.shtKojo.MaxColumns = 4
        Me.shtKojo.MaxRows = 20
        Me.shtKojo.Name = "shtKojo"
        Me.shtKojo.Size = New System.Drawing.Size(503, 420)
        Me.shtKojo.TabIndex = 1
        Me.shtKojo.Text = "shtKintai"
        Me.shtKojo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.TextInputPage
        '
        'linTop
        '
        Me.linTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizen
        Me.linTop.Location = New System.Drawing.Point(24, 48)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(503, 1)
        Me.linTop.TabIndex = 1645
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizen
        Me.linBottom.Location = New System.Drawing.Point(24, 467)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(503, 1)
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
        Me.linRight.Location = New System.Drawing.Point(526, 48)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 1648
        Me.linRight.TabStop = False
        '
        'frmNkyShoyoKojoInfo
        '
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdKojo)
        Me.Controls.Add(Me.lblShoyoKojoInfo)
        Me.Name = "frmNkyShoyoKojoInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoKojoInfo, 0)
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

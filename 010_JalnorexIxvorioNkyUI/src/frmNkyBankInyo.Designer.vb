Option Strict Off
Option Explicit On

Partial Class frmNkyBankInyo
#Region "Windows フォーム デザイナー生成のコード "

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyBankInyo))
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.linMotoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdKyoBankInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKyoBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.pnlKyuBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linSakiBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdKyuBankInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKyuBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblNkyBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.picKyoBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.lblKyoBankInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.linMotoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdKyoBankInfo.SuspendLayout()
        CType(Me.shtKyoBankInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlKyuBankInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKyuBankInfo.SuspendLayout()
        Me.dgdKyuBankInfo.SuspendLayout()
        CType(Me.shtKyuBankInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F5KeyText = "ガイドより追加"
        Me.uclBaseFunction.F8KeyText = "行削除"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        Me.uclBaseFunction.SF1Enabled = False
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 3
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
        'linMotoRight
        '
        Me.linMotoRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linMotoRight.Location = New System.Drawing.Point(382, 120)
        Me.linMotoRight.Name = "linMotoRight"
        Me.linMotoRight.Size = New System.Drawing.Size(1, 420)
        Me.linMotoRight.TabIndex = 1708
        Me.linMotoRight.TabStop = False
        '
        'linMotoLeft
        '
        Me.linMotoLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linMotoLeft.Location = New System.Drawing.Point(32, 120)
        Me.linMotoLeft.Name = "linMotoLeft"
        Me.linMotoLeft.Size = New System.Drawing.Size(1, 420)
        Me.linMotoLeft.TabIndex = 1707
        Me.linMotoLeft.TabStop = False
        '
        'linMotoTop
        '
        Me.linMotoTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linMotoTop.Location = New System.Drawing.Point(32, 120)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(351, 1)
        Me.linMotoTop.TabIndex = 1705
        Me.linMotoTop.TabStop = False
        '
        'dgdKyoBankInfo
        '
        Me.dgdKyoBankInfo.AllowTabsResize = False
        Me.dgdKyoBankInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKyoBankInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyoBankInfo.Controls.Add(Me.shtKyoBankInfo)
        Me.dgdKyoBankInfo.Location = New System.Drawing.Point(32, 120)
        Me.dgdKyoBankInfo.Name = "dgdKyoBankInfo"
        Me.dgdKyoBankInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyoBankInfo.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Integrated
        Me.dgdKyoBankInfo.ShowTabs = False
        Me.dgdKyoBankInfo.Size = New System.Drawing.Size(368, 420)
        Me.dgdKyoBankInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyoBankInfo.TabIndex = 1
        '
        'shtKyoBankInfo
        '
        Me.shtKyoBankInfo.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Gray
        Me.shtKyoBankInfo.Data = CType(resources.GetObject("shtKyoBankInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyoBankInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtKyoBankInfo.ExitOnArrows = True
        Me.shtKyoBankInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyoBankInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyoBankInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtKyoBankInfo.MaxColumns = 2
        Me.shtKyoBankInfo.MaxRows = 20
        Me.shtKyoBankInfo.Name = "shtKyoBankInfo"
        Me.shtKyoBankInfo.Size = New System.Drawing.Size(351, 420)
        Me.shtKyoBankInfo.TabIndex = 1
        Me.shtKyoBankInfo.ViewMode = GrapeCity.Win.ElTabelle.ViewMode.Normal
        Me.shtKyoBankInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.GUIDE
        '
        'pnlKyuBankInfo
        '
        Me.pnlKyuBankInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlKyuBankInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlKyuBankInfo.Controls.Add(Me.linSakiBottom)
        Me.pnlKyuBankInfo.Controls.Add(Me.linSakiRight)
        Me.pnlKyuBankInfo.Controls.Add(Me.linSakiLeft)
        Me.pnlKyuBankInfo.Controls.Add(Me.linSakiTop)
        Me.pnlKyuBankInfo.Controls.Add(Me.dgdKyuBankInfo)
        Me.pnlKyuBankInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlKyuBankInfo.ForeColor = System.Drawing.Color.Transparent
        Appearance53.ForeColor = System.Drawing.Color.Blue
        Me.pnlKyuBankInfo.HeaderAppearance = Appearance53
        Me.pnlKyuBankInfo.Location = New System.Drawing.Point(488, 80)
        Me.pnlKyuBankInfo.Name = "pnlKyuBankInfo"
        Me.pnlKyuBankInfo.Size = New System.Drawing.Size(488, 472)
        Me.pnlKyuBankInfo.SupportThemes = False
        Me.pnlKyuBankInfo.TabIndex = 3
        Me.pnlKyuBankInfo.Text = "給与計算　銀行情報"
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linSakiBottom.Location = New System.Drawing.Point(40, 459)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(391, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linSakiRight.Location = New System.Drawing.Point(430, 40)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 420)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VERTICAL
        Me.linSakiLeft.Location = New System.Drawing.Point(40, 40)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 420)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linSakiTop.Location = New System.Drawing.Point(40, 40)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(391, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdKyuBankInfo
        '
        Me.dgdKyuBankInfo.AllowTabsResize = False
        Me.dgdKyuBankInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKyuBankInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyuBankInfo.Controls.Add(Me.shtKyuBankInfo)
        Me.dgdKyuBankInfo.Location = New System.Drawing.Point(40, 40)
        Me.dgdKyuBankInfo.Name = "dgdKyuBankInfo"
        Me.dgdKyuBankInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyuBankInfo.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Integrated
        Me.dgdKyuBankInfo.ShowTabs = False
        Me.dgdKyuBankInfo.Size = New System.Drawing.Size(408, 420)
        Me.dgdKyuBankInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyuBankInfo.TabIndex = 1
        '
        'shtKyuBankInfo
        '
        Me.shtKyuBankInfo.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Gray
        Me.shtKyuBankInfo.Data = CType(resources.GetObject("shtKyuBankInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyuBankInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtKyuBankInfo.ExitOnArrows = True
        Me.shtKyuBankInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyuBankInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyuBankInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtKyuBankInfo.MaxColumns = 2
        Me.shtKyuBankInfo.MaxRows = 20
        Me.shtKyuBankInfo.Name = "shtKyuBankInfo"
        Me.shtKyuBankInfo.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.CellArea
        Me.shtKyuBankInfo.Size = New System.Drawing.Size(391, 420)
        Me.shtKyuBankInfo.TabIndex = 1
        Me.shtKyuBankInfo.Text = "Sheet1"
        Me.shtKyuBankInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.GUIDE
        '
        'lblNkyBankInfo
        '
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblNkyBankInfo.Appearance = Appearance1
        Me.lblNkyBankInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblNkyBankInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNkyBankInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblNkyBankInfo.Name = "lblNkyBankInfo"
        Me.lblNkyBankInfo.Size = New System.Drawing.Size(144, 24)
        Me.lblNkyBankInfo.TabIndex = 1703
        Me.lblNkyBankInfo.Text = "銀行ガイド登録"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(408, 304)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "追加"
        '
        'picKyoBankInfo
        '
        Me.picKyoBankInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picKyoBankInfo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKyoBankInfo.Image = CType(resources.GetObject("picKyoBankInfo.Image"), Object)
        Me.picKyoBankInfo.Location = New System.Drawing.Point(16, 80)
        Me.picKyoBankInfo.MaintainAspectRatio = False
        Me.picKyoBankInfo.Name = "picKyoBankInfo"
        Me.picKyoBankInfo.Size = New System.Drawing.Size(472, 472)
        Me.picKyoBankInfo.TabIndex = 1
        Me.picKyoBankInfo.TabStop = True
        '
        'lblKyoBankInfo
        '
        Appearance2.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblKyoBankInfo.Appearance = Appearance2
        Me.lblKyoBankInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblKyoBankInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyoBankInfo.Location = New System.Drawing.Point(32, 88)
        Me.lblKyoBankInfo.Name = "lblKyoBankInfo"
        Me.lblKyoBankInfo.Size = New System.Drawing.Size(136, 24)
        Me.lblKyoBankInfo.TabIndex = 1710
        Me.lblKyoBankInfo.Text = "共通ガイド　銀行情報"
        '
        'linMotoBottom
        '
        Me.linMotoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HORIZONTAL
        Me.linMotoBottom.Location = New System.Drawing.Point(32, 539)
        Me.linMotoBottom.Name = "linMotoBottom"
        Me.linMotoBottom.Size = New System.Drawing.Size(351, 1)
        Me.linMotoBottom.TabIndex = 1711
        Me.linMotoBottom.TabStop = False
        '
        'frmNkyBankInyo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.linMotoBottom)
        Me.Controls.Add(Me.lblKyoBankInfo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.dgdKyoBankInfo)
        Me.Controls.Add(Me.lblNkyBankInfo)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.pnlKyuBankInfo)
        Me.Controls.Add(Me.picKyoBankInfo)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "frmNkyBankInyo"
        Me.Text = "銀行情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.picKyoBankInfo, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.pnlKyuBankInfo, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lblNkyBankInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdKyoBankInfo, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblKyoBankInfo, 0)
        Me.Controls.SetChildIndex(Me.linMotoBottom, 0)
        Me.dgdKyoBankInfo.ResumeLayout(False)
        CType(Me.shtKyoBankInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlKyuBankInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKyuBankInfo.ResumeLayout(False)
        Me.dgdKyuBankInfo.ResumeLayout(False)
        CType(Me.shtKyuBankInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents linMotoRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents dgdKyoBankInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtKyoBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents pnlKyuBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents dgdKyuBankInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblNkyBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents picKyoBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents lblKyoBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents linMotoBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents shtKyuBankInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
#End Region

End Class

Partial Class frmNkyFurikomiInyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents linMotoRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents dgdTorihikiGinkou As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdFurikomiInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblTorihikiGinkouInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFurikomiInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents pnlFurikomiInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents picTorihikiGinkou As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents shtFurikomiInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents shtTorihikiGinkou As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyFurikomiInyo))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.linMotoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdTorihikiGinkou = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtTorihikiGinkou = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.pnlFurikomiInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linSakiRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdFurikomiInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtFurikomiInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblFurikomiInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.picTorihikiGinkou = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.lblTorihikiGinkouInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdTorihikiGinkou.SuspendLayout()
        CType(Me.shtTorihikiGinkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlFurikomiInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFurikomiInfo.SuspendLayout()
        Me.dgdFurikomiInfo.SuspendLayout()
        CType(Me.shtFurikomiInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F5KeyText = "ガイドより追加"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        Me.uclBaseFunction.SF1Enabled = False
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 4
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
        Me.linMotoRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linMotoRight.Location = New System.Drawing.Point(422, 114)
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
        Me.linMotoLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linMotoLeft.Location = New System.Drawing.Point(24, 114)
        Me.linMotoLeft.Name = "linMotoLeft"
        Me.linMotoLeft.Size = New System.Drawing.Size(1, 420)
        Me.linMotoLeft.TabIndex = 1707
        Me.linMotoLeft.TabStop = False
        '
        'linMotoBottom
        '
        Me.linMotoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linMotoBottom.Location = New System.Drawing.Point(24, 533)
        Me.linMotoBottom.Name = "linMotoBottom"
        Me.linMotoBottom.Size = New System.Drawing.Size(399, 1)
        Me.linMotoBottom.TabIndex = 1706
        Me.linMotoBottom.TabStop = False
        '
        'linMotoTop
        '
        Me.linMotoTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linMotoTop.Location = New System.Drawing.Point(24, 114)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(399, 1)
        Me.linMotoTop.TabIndex = 1705
        Me.linMotoTop.TabStop = False
        '
        'dgdTorihikiGinkou
        '
        Me.dgdTorihikiGinkou.AllowTabsResize = False
        Me.dgdTorihikiGinkou.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdTorihikiGinkou.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdTorihikiGinkou.Controls.Add(Me.shtTorihikiGinkou)
        Me.dgdTorihikiGinkou.Location = New System.Drawing.Point(24, 114)
        Me.dgdTorihikiGinkou.Name = "dgdTorihikiGinkou"
        Me.dgdTorihikiGinkou.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdTorihikiGinkou.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.System
        Me.dgdTorihikiGinkou.ShowTabs = False
        Me.dgdTorihikiGinkou.Size = New System.Drawing.Size(395, 420)
        Me.dgdTorihikiGinkou.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdTorihikiGinkou.TabIndex = 1
        '
        'shtTorihikiGinkou
        '
        Me.shtTorihikiGinkou.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Flat
        Me.shtTorihikiGinkou.Data = CType(resources.GetObject("shtTorihikiGinkou.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtTorihikiGinkou.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtTorihikiGinkou.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ClassificationHelp
        Me.shtTorihikiGinkou.HoldBackColor = System.Drawing.Color.Empty
        Me.shtTorihikiGinkou.HoldForeColor = System.Drawing.Color.Empty
        Me.shtTorihikiGinkou.Location = New System.Drawing.Point(0, 0)
        Me.shtTorihikiGinkou.MaxColumns = 5
        Me.shtTorihikiGinkou.MaxRows = 20
        Me.shtTorihikiGinkou.Name = "shtTorihikiGinkou"
        Me.shtTorihikiGinkou.Size = New System.Drawing.Size(378, 420)
        Me.shtTorihikiGinkou.TabIndex = 1
        Me.shtTorihikiGinkou.ViewMode = GrapeCity.Win.ElTabelle.ViewMode.Page
        '
        'pnlFurikomiInfo
        '
        Me.pnlFurikomiInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlFurikomiInfo.BackColor = System.Drawing.Color.Transparent
        Me.pnlFurikomiInfo.Controls.Add(Me.linSakiRight)
        Me.pnlFurikomiInfo.Controls.Add(Me.linSakiLeft)
        Me.pnlFurikomiInfo.Controls.Add(Me.linSakiBottom)
        Me.pnlFurikomiInfo.Controls.Add(Me.linSakiTop)
        Me.pnlFurikomiInfo.Controls.Add(Me.dgdFurikomiInfo)
        Me.pnlFurikomiInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlFurikomiInfo.ForeColor = System.Drawing.Color.Transparent
        Appearance22.ForeColor = System.Drawing.Color.Blue
        Me.pnlFurikomiInfo.HeaderAppearance = Appearance22
        Me.pnlFurikomiInfo.Location = New System.Drawing.Point(528, 72)
        Me.pnlFurikomiInfo.Name = "pnlFurikomiInfo"
        Me.pnlFurikomiInfo.Size = New System.Drawing.Size(472, 480)
        Me.pnlFurikomiInfo.SupportThemes = False
        Me.pnlFurikomiInfo.TabIndex = 3
        Me.pnlFurikomiInfo.Text = "給与計算　振込情報"
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linSakiRight.Location = New System.Drawing.Point(440, 40)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 416)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VerticalLine
        Me.linSakiLeft.Location = New System.Drawing.Point(16, 40)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 424)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linSakiBottom.Location = New System.Drawing.Point(16, 460)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(425, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linSakiTop.Location = New System.Drawing.Point(16, 40)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(425, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdFurikomiInfo
        '
        Me.dgdFurikomiInfo.AllowTabsResize = False
        Me.dgdFurikomiInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdFurikomiInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdFurikomiInfo.Controls.Add(Me.shtFurikomiInfo)
        Me.dgdFurikomiInfo.Location = New System.Drawing.Point(16, 40)
        Me.dgdFurikomiInfo.Name = "dgdFurikomiInfo"
        Me.dgdFurikomiInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdFurikomiInfo.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.System
        Me.dgdFurikomiInfo.ShowTabs = False
        Me.dgdFurikomiInfo.Size = New System.Drawing.Size(442, 420)
        Me.dgdFurikomiInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdFurikomiInfo.TabIndex = 3
        '
        'shtFurikomiInfo
        '
        Me.shtFurikomiInfo.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Flat
        Me.shtFurikomiInfo.Data = CType(resources.GetObject("shtFurikomiInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtFurikomiInfo.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtFurikomiInfo.ExitOnArrows = True
        Me.shtFurikomiInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ClassificationHelp
        Me.shtFurikomiInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtFurikomiInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtFurikomiInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtFurikomiInfo.MaxColumns = 12
        Me.shtFurikomiInfo.MaxRows = 20
        Me.shtFurikomiInfo.Name = "shtFurikomiInfo"
        Me.shtFurikomiInfo.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.Column
        Me.shtFurikomiInfo.Size = New System.Drawing.Size(425, 420)
        Me.shtFurikomiInfo.TabIndex = 3
        Me.shtFurikomiInfo.Text = "Sheet1"
        '
        'lblFurikomiInfo
        '
        Appearance110.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblFurikomiInfo.Appearance = Appearance110
        Me.lblFurikomiInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblFurikomiInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFurikomiInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblFurikomiInfo.Name = "lblFurikomiInfo"
        Me.lblFurikomiInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblFurikomiInfo.TabIndex = 1703
        Me.lblFurikomiInfo.Text = "振込情報登録・訂正"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(448, 304)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "追加"
        '
        'picTorihikiGinkou
        '
        Me.picTorihikiGinkou.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picTorihikiGinkou.BorderShadowColor = System.Drawing.Color.Empty
        Me.picTorihikiGinkou.Image = CType(resources.GetObject("picTorihikiGinkou.Image"), Object)
        Me.picTorihikiGinkou.Location = New System.Drawing.Point(16, 72)
        Me.picTorihikiGinkou.MaintainAspectRatio = False
        Me.picTorihikiGinkou.Name = "picTorihikiGinkou"
        Me.picTorihikiGinkou.ScaleImage = Infragistics.Win.ScaleImage.Never
        Me.picTorihikiGinkou.Size = New System.Drawing.Size(512, 480)
        Me.picTorihikiGinkou.TabIndex = 1
        '
        'lblTorihikiGinkouInfo
        '
        Appearance111.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblTorihikiGinkouInfo.Appearance = Appearance111
        Me.lblTorihikiGinkouInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblTorihikiGinkouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTorihikiGinkouInfo.Location = New System.Drawing.Point(32, 80)
        Me.lblTorihikiGinkouInfo.Name = "lblTorihikiGinkouInfo"
        Me.lblTorihikiGinkouInfo.Size = New System.Drawing.Size(168, 24)
        Me.lblTorihikiGinkouInfo.TabIndex = 1710
        Me.lblTorihikiGinkouInfo.Text = "顧問先情報　取引銀行情報"
        '
        'frmNkyFurikomiInyo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblTorihikiGinkouInfo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoBottom)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.dgdTorihikiGinkou)
        Me.Controls.Add(Me.pnlFurikomiInfo)
        Me.Controls.Add(Me.lblFurikomiInfo)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.picTorihikiGinkou)
        Me.Name = "frmNkyFurikomiInyo"
        Me.Text = "振込情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.picTorihikiGinkou, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lblFurikomiInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlFurikomiInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdTorihikiGinkou, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoBottom, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblTorihikiGinkouInfo, 0)
        Me.dgdTorihikiGinkou.ResumeLayout(False)
        CType(Me.shtTorihikiGinkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlFurikomiInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFurikomiInfo.ResumeLayout(False)
        Me.dgdFurikomiInfo.ResumeLayout(False)
        CType(Me.shtFurikomiInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

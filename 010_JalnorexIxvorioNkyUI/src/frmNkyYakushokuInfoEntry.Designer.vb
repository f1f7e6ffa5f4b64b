<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.1.0")> _
Partial Class frmNkyYakushokuInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer


    Friend WithEvents linMotoRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linMotoTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdYakushoInfoMoto As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents pnlYakushoSaki As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents linSakiRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linSakiTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdYakushoInfoSaki As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblYakushoInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents picYakushoMoto As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents shtYakushoInfoSaki As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents lblKyoYakushoInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents shtYakushoInfoMoto As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyYakushokuInfoEntry))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.linMotoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdYakushoInfoMoto = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtYakushoInfoMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.pnlYakushoSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linSakiRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdYakushoInfoSaki = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtYakushoInfoSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblYakushoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.picYakushoMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.lblKyoYakushoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdYakushoInfoMoto.SuspendLayout()
        CType(Me.shtYakushoInfoMoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlYakushoSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlYakushoSaki.SuspendLayout()
        Me.dgdYakushoInfoSaki.SuspendLayout()
        CType(Me.shtYakushoInfoSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F5KeyText = "ガイドより追加"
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
        Me.linMotoRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Right
        Me.linMotoRight.Location = New System.Drawing.Point(207, 104)
        Me.linMotoRight.Name = "linMotoRight"
        Me.linMotoRight.Size = New System.Drawing.Size(1, 440)
        Me.linMotoRight.TabIndex = 1708
        Me.linMotoRight.TabStop = False
        '
        'linMotoLeft
        '
        Me.linMotoLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Right
        Me.linMotoLeft.Location = New System.Drawing.Point(32, 104)
        Me.linMotoLeft.Name = "linMotoLeft"
        Me.linMotoLeft.Size = New System.Drawing.Size(1, 440)
        Me.linMotoLeft.TabIndex = 1707
        Me.linMotoLeft.TabStop = False
        '
        'linMotoBottom
        '
        Me.linMotoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.linMotoBottom.Location = New System.Drawing.Point(32, 543)
        Me.linMotoBottom.Name = "linMotoBottom"
        Me.linMotoBottom.Size = New System.Drawing.Size(176, 1)
        Me.linMotoBottom.TabIndex = 1706
        Me.linMotoBottom.TabStop = False
        '
        'linMotoTop
        '
        Me.linMotoTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.linMotoTop.Location = New System.Drawing.Point(32, 104)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(176, 1)
        Me.linMotoTop.TabIndex = 1705
        Me.linMotoTop.TabStop = False
        '
        'dgdYakushoInfoMoto
        '
        Me.dgdYakushoInfoMoto.AllowTabsResize = False
        Me.dgdYakushoInfoMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdYakushoInfoMoto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdYakushoInfoMoto.Controls.Add(Me.shtYakushoInfoMoto)
        Me.dgdYakushoInfoMoto.Location = New System.Drawing.Point(32, 104)
        Me.dgdYakushoInfoMoto.Name = "dgdYakushoInfoMoto"
        Me.dgdYakushoInfoMoto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdYakushoInfoMoto.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.DefaultThemed
        Me.dgdYakushoInfoMoto.ShowTabs = False
        Me.dgdYakushoInfoMoto.Size = New System.Drawing.Size(193, 440)
        Me.dgdYakushoInfoMoto.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdYakushoInfoMoto.TabIndex = 1
        '
        'shtYakushoInfoMoto
        '
        Me.shtYakushoInfoMoto.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.System
        Me.shtYakushoInfoMoto.Data = CType(resources.GetObject("shtYakushoInfoMoto.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtYakushoInfoMoto.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoMoto.HoldBackColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoMoto.HoldForeColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoMoto.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.shtYakushoInfoMoto.Location = New System.Drawing.Point(0, 0)
        Me.shtYakushoInfoMoto.MaxColumns = 1
        Me.shtYakushoInfoMoto.MaxRows = 20
        Me.shtYakushoInfoMoto.Name = "shtYakushoInfoMoto"
        Me.shtYakushoInfoMoto.Size = New System.Drawing.Size(176, 440)
        Me.shtYakushoInfoMoto.TabIndex = 100
        Me.shtYakushoInfoMoto.ViewMode = GrapeCity.Win.ElTabelle.ViewMode.Page
        Me.shtYakushoInfoMoto.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.CodeList
        '
        'pnlYakushoSaki
        '
        Me.pnlYakushoSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlYakushoSaki.BackColor = System.Drawing.Color.Transparent
        Me.pnlYakushoSaki.Controls.Add(Me.linSakiRight)
        Me.pnlYakushoSaki.Controls.Add(Me.linSakiLeft)
        Me.pnlYakushoSaki.Controls.Add(Me.linSakiBottom)
        Me.pnlYakushoSaki.Controls.Add(Me.linSakiTop)
        Me.pnlYakushoSaki.Controls.Add(Me.dgdYakushoInfoSaki)
        Me.pnlYakushoSaki.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlYakushoSaki.ForeColor = System.Drawing.Color.Transparent
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.pnlYakushoSaki.HeaderAppearance = Appearance25
        Me.pnlYakushoSaki.Location = New System.Drawing.Point(320, 72)
        Me.pnlYakushoSaki.Name = "pnlYakushoSaki"
        Me.pnlYakushoSaki.Size = New System.Drawing.Size(656, 480)
        Me.pnlYakushoSaki.SupportThemes = False
        Me.pnlYakushoSaki.TabIndex = 2
        Me.pnlYakushoSaki.Text = "給与計算　役職情報"
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Right
        Me.linSakiRight.Location = New System.Drawing.Point(599, 30)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 440)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Right
        Me.linSakiLeft.Location = New System.Drawing.Point(24, 30)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 440)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.linSakiBottom.Location = New System.Drawing.Point(24, 470)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(576, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.linSakiTop.Location = New System.Drawing.Point(24, 30)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(576, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdYakushoInfoSaki
        '
        Me.dgdYakushoInfoSaki.AllowTabsResize = False
        Me.dgdYakushoInfoSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdYakushoInfoSaki.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdYakushoInfoSaki.Controls.Add(Me.shtYakushoInfoSaki)
        Me.dgdYakushoInfoSaki.Location = New System.Drawing.Point(24, 30)
        Me.dgdYakushoInfoSaki.Name = "dgdYakushoInfoSaki"
        Me.dgdYakushoInfoSaki.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdYakushoInfoSaki.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.DefaultThemed
        Me.dgdYakushoInfoSaki.ShowTabs = False
        Me.dgdYakushoInfoSaki.Size = New System.Drawing.Size(592, 440)
        Me.dgdYakushoInfoSaki.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdYakushoInfoSaki.TabIndex = 2
        '
        'shtYakushoInfoSaki
        '
        Me.shtYakushoInfoSaki.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.System
        Me.shtYakushoInfoSaki.Data = CType(resources.GetObject("shtYakushoInfoSaki.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtYakushoInfoSaki.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoSaki.ExitOnArrows = True
        Me.shtYakushoInfoSaki.HoldBackColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoSaki.HoldForeColor = System.Drawing.Color.Empty
        Me.shtYakushoInfoSaki.Location = New System.Drawing.Point(0, 0)
        Me.shtYakushoInfoSaki.MaxColumns = 5
        Me.shtYakushoInfoSaki.MaxRows = 20
        Me.shtYakushoInfoSaki.Name = "shtYakushoInfoSaki"
        Me.shtYakushoInfoSaki.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.Unprotected
        Me.shtYakushoInfoSaki.Size = New System.Drawing.Size(575, 440)
        Me.shtYakushoInfoSaki.TabIndex = 2
        Me.shtYakushoInfoSaki.Text = "Sheet1"
        Me.shtYakushoInfoSaki.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.CodeList
        '
        'lblYakushoInfo
        '
        Appearance17.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblYakushoInfo.Appearance = Appearance17
        Me.lblYakushoInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblYakushoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakushoInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblYakushoInfo.Name = "lblYakushoInfo"
        Me.lblYakushoInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblYakushoInfo.TabIndex = 1703
        Me.lblYakushoInfo.Text = "役職情報登録・訂正"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.Location = New System.Drawing.Point(232, 304)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 1
        Me.btnAdd.Text = "追加"
        '
        'picYakushoMoto
        '
        Me.picYakushoMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picYakushoMoto.BorderShadowColor = System.Drawing.Color.Empty
        Me.picYakushoMoto.Image = CType(resources.GetObject("picYakushoMoto.Image"), Object)
        Me.picYakushoMoto.Location = New System.Drawing.Point(16, 72)
        Me.picYakushoMoto.MaintainAspectRatio = False
        Me.picYakushoMoto.Name = "picYakushoMoto"
        Me.picYakushoMoto.Size = New System.Drawing.Size(304, 480)
        Me.picYakushoMoto.TabIndex = 1
        '
        'lblKyoYakushoInfo
        '
        Appearance18.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblKyoYakushoInfo.Appearance = Appearance18
        Me.lblKyoYakushoInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblKyoYakushoInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyoYakushoInfo.Location = New System.Drawing.Point(32, 80)
        Me.lblKyoYakushoInfo.Name = "lblKyoYakushoInfo"
        Me.lblKyoYakushoInfo.Size = New System.Drawing.Size(184, 24)
        Me.lblKyoYakushoInfo.TabIndex = 1709
        Me.lblKyoYakushoInfo.Text = "項目ガイド　役職情報"
        '
        'frmNkyYakushokuInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblKyoYakushoInfo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoBottom)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.dgdYakushoInfoMoto)
        Me.Controls.Add(Me.pnlYakushoSaki)
        Me.Controls.Add(Me.lblYakushoInfo)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.picYakushoMoto)
        Me.Name = "frmNkyYakushokuInfoEntry"
        Me.Text = "役職情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.picYakushoMoto, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lblYakushoInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlYakushoSaki, 0)
        Me.Controls.SetChildIndex(Me.dgdYakushoInfoMoto, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoBottom, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblKyoYakushoInfo, 0)
        Me.dgdYakushoInfoMoto.ResumeLayout(False)
        CType(Me.shtYakushoInfoMoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlYakushoSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlYakushoSaki.ResumeLayout(False)
        Me.dgdYakushoInfoSaki.ResumeLayout(False)
        CType(Me.shtYakushoInfoSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

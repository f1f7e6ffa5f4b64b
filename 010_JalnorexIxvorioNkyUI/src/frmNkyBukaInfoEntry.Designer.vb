Partial Class frmNkyBukaInfoEntry
	Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

    End Sub

	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	Friend WithEvents lblBukaInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
	Friend WithEvents dgdBukaInfoMoto As GrapeCity.Win.ElTabelle.WorkBook
	Friend WithEvents btnAdd As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
	Friend WithEvents dgdBukaInfoSaki As GrapeCity.Win.ElTabelle.WorkBook
	Friend WithEvents linMotoTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linMotoBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linMotoLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linMotoRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linSakiTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linSakiBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linSakiLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents linSakiRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
	Friend WithEvents picBukaMoto As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
	Friend WithEvents lblKyoBukaInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
	Friend WithEvents shtBukaInfoSaki As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
	Friend WithEvents shtBukaInfoMoto As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
	Friend WithEvents pnlBukaSaki As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
	Friend WithEvents JalnorexGroupBox1 As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
	Friend WithEvents optShoriMode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
	Friend WithEvents optShoriMode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance13 As Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance
        Dim appearance34 As Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyBukaInfoEntry))
        appearance13 = New Infragistics.Win.Appearance
        appearance14 = New Infragistics.Win.Appearance
        appearance34 = New Infragistics.Win.Appearance
        Me.lblBukaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.picBukaMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.linSakiRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdBukaInfoSaki = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtBukaInfoSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.dgdBukaInfoMoto = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtBukaInfoMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.linMotoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.lblKyoBukaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.pnlBukaSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optShoriMode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShoriMode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.dgdBukaInfoSaki.SuspendLayout()
        CType(Me.shtBukaInfoSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdBukaInfoMoto.SuspendLayout()
        CType(Me.shtBukaInfoMoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBukaSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBukaSaki.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Me.uclBaseHeader.Name = "uclBaseHeader"
        '
        'staNky
        '
        Me.staNky.Name = "staNky"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Location = New System.Drawing.Point(912, 584)
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 5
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
        'lblBukaInfo
        '
        appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblBukaInfo.Appearance = appearance1
        Me.lblBukaInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblBukaInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblBukaInfo.Name = "lblBukaInfo"
        Me.lblBukaInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblBukaInfo.TabIndex = 8
        Me.lblBukaInfo.Text = "部課情報登録・訂正"
        '
        'picBukaMoto
        '
        Me.picBukaMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picBukaMoto.BorderShadowColor = System.Drawing.Color.Empty
        Me.picBukaMoto.Image = CType(resources.GetObject("picBukaMoto.Image"), Object)
        Me.picBukaMoto.Location = New System.Drawing.Point(64, 80)
        Me.picBukaMoto.MaintainAspectRatio = False
        Me.picBukaMoto.Name = "picBukaMoto"
        Me.picBukaMoto.Size = New System.Drawing.Size(448, 464)
        Me.picBukaMoto.TabIndex = 1
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.DLine
        Me.linSakiRight.Location = New System.Drawing.Point(334, 40)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 400)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.DLine
        Me.linSakiLeft.Location = New System.Drawing.Point(64, 40)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 400)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.SLine
        Me.linSakiBottom.Location = New System.Drawing.Point(64, 440)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(271, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.SLine
        Me.linSakiTop.Location = New System.Drawing.Point(64, 40)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(271, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdBukaInfoSaki
        '
        Me.dgdBukaInfoSaki.AllowTabsResize = False
        Me.dgdBukaInfoSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdBukaInfoSaki.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdBukaInfoSaki.Controls.Add(Me.shtBukaInfoSaki)
        Me.dgdBukaInfoSaki.Location = New System.Drawing.Point(64, 40)
        Me.dgdBukaInfoSaki.Name = "dgdBukaInfoSaki"
        Me.dgdBukaInfoSaki.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdBukaInfoSaki.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Office
        Me.dgdBukaInfoSaki.ShowTabs = False
        Me.dgdBukaInfoSaki.Size = New System.Drawing.Size(288, 400)
        Me.dgdBukaInfoSaki.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdBukaInfoSaki.TabIndex = 4
        '
        'shtBukaInfoSaki
        '
        Me.shtBukaInfoSaki.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.ForcedClientStyle
        Me.shtBukaInfoSaki.Data = CType(resources.GetObject("shtBukaInfoSaki.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtBukaInfoSaki.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtBukaInfoSaki.ExitOnArrows = True
        Me.shtBukaInfoSaki.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Ichiran
        Me.shtBukaInfoSaki.HoldBackColor = System.Drawing.Color.Empty
        Me.shtBukaInfoSaki.HoldForeColor = System.Drawing.Color.Empty
        Me.shtBukaInfoSaki.Location = New System.Drawing.Point(0, 0)
        Me.shtBukaInfoSaki.MaxColumns = 2
        Me.shtBukaInfoSaki.MaxRows = 18
        Me.shtBukaInfoSaki.Name = "shtBukaInfoSaki"
        Me.shtBukaInfoSaki.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.OnlySheetArea
        Me.shtBukaInfoSaki.Size = New System.Drawing.Size(271, 400)
        Me.shtBukaInfoSaki.TabIndex = 4
        Me.shtBukaInfoSaki.Text = "Sheet1"
        Me.shtBukaInfoSaki.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'dgdBukaInfoMoto
        '
        Me.dgdBukaInfoMoto.AllowTabsResize = False
        Me.dgdBukaInfoMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdBukaInfoMoto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdBukaInfoMoto.Controls.Add(Me.shtBukaInfoMoto)
        Me.dgdBukaInfoMoto.Location = New System.Drawing.Point(88, 120)
        Me.dgdBukaInfoMoto.Name = "dgdBukaInfoMoto"
        Me.dgdBukaInfoMoto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdBukaInfoMoto.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Office
        Me.dgdBukaInfoMoto.ShowTabs = False
        Me.dgdBukaInfoMoto.Size = New System.Drawing.Size(296, 400)
        Me.dgdBukaInfoMoto.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdBukaInfoMoto.TabIndex = 2
        '
        'shtBukaInfoMoto
        '
        Me.shtBukaInfoMoto.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.ForcedClientStyle
        Me.shtBukaInfoMoto.Data = CType(resources.GetObject("shtBukaInfoMoto.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtBukaInfoMoto.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtBukaInfoMoto.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.Ichiran
        Me.shtBukaInfoMoto.HoldBackColor = System.Drawing.Color.Empty
        Me.shtBukaInfoMoto.HoldForeColor = System.Drawing.Color.Empty
        Me.shtBukaInfoMoto.Location = New System.Drawing.Point(0, 0)
        Me.shtBukaInfoMoto.MaxColumns = 2
        Me.shtBukaInfoMoto.MaxRows = 18
        Me.shtBukaInfoMoto.Name = "shtBukaInfoMoto"
        Me.shtBukaInfoMoto.Size = New System.Drawing.Size(279, 400)
        Me.shtBukaInfoMoto.TabIndex = 100
        Me.shtBukaInfoMoto.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        Me.shtBukaInfoMoto.ViewMode = GrapeCity.Win.ElTabelle.ViewMode.Auto
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(416, 296)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "追加"
        '
        'linMotoTop
        '
        Me.linMotoTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.SLine
        Me.linMotoTop.Location = New System.Drawing.Point(88, 120)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(279, 1)
        Me.linMotoTop.TabIndex = 1696
        Me.linMotoTop.TabStop = False
        '
        'linMotoBottom
        '
        Me.linMotoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.SLine
        Me.linMotoBottom.Location = New System.Drawing.Point(88, 519)
        Me.linMotoBottom.Name = "linMotoBottom"
        Me.linMotoBottom.Size = New System.Drawing.Size(279, 1)
        Me.linMotoBottom.TabIndex = 1697
        Me.linMotoBottom.TabStop = False
        '
        'linMotoLeft
        '
        Me.linMotoLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.DLine
        Me.linMotoLeft.Location = New System.Drawing.Point(88, 120)
        Me.linMotoLeft.Name = "linMotoLeft"
        Me.linMotoLeft.Size = New System.Drawing.Size(1, 400)
        Me.linMotoLeft.TabIndex = 1698
        Me.linMotoLeft.TabStop = False
        '
        'linMotoRight
        '
        Me.linMotoRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.DLine
        Me.linMotoRight.Location = New System.Drawing.Point(366, 120)
        Me.linMotoRight.Name = "linMotoRight"
        Me.linMotoRight.Size = New System.Drawing.Size(1, 400)
        Me.linMotoRight.TabIndex = 1699
        Me.linMotoRight.TabStop = False
        '
        'lblKyoBukaInfo
        '
        appearance13.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblKyoBukaInfo.Appearance = appearance13
        Me.lblKyoBukaInfo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblKyoBukaInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyoBukaInfo.Location = New System.Drawing.Point(88, 88)
        Me.lblKyoBukaInfo.Name = "lblKyoBukaInfo"
        Me.lblKyoBukaInfo.Size = New System.Drawing.Size(184, 24)
        Me.lblKyoBukaInfo.TabIndex = 1700
        Me.lblKyoBukaInfo.Text = "顧問先情報　部門情報ガイド"
        '
        'pnlBukaSaki
        '
        Me.pnlBukaSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBukaSaki.BackColor = System.Drawing.Color.Transparent
        Me.pnlBukaSaki.Controls.Add(Me.linSakiRight)
        Me.pnlBukaSaki.Controls.Add(Me.linSakiLeft)
        Me.pnlBukaSaki.Controls.Add(Me.linSakiBottom)
        Me.pnlBukaSaki.Controls.Add(Me.linSakiTop)
        Me.pnlBukaSaki.Controls.Add(Me.dgdBukaInfoSaki)
        Me.pnlBukaSaki.ForeColor = System.Drawing.Color.Transparent

        appearance14.ForeColor = System.Drawing.Color.Blue
        Me.pnlBukaSaki.HeaderAppearance = appearance14
        Me.pnlBukaSaki.Location = New System.Drawing.Point(512, 80)
        Me.pnlBukaSaki.Name = "pnlBukaSaki"
        Me.pnlBukaSaki.Size = New System.Drawing.Size(416, 464)
        Me.pnlBukaSaki.SupportThemes = False
        Me.pnlBukaSaki.TabIndex = 4
        Me.pnlBukaSaki.Text = "給与計算　　部課情報"
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderOnly
        Me.JalnorexGroupBox1.Controls.Add(Me.optShoriMode2)
        Me.JalnorexGroupBox1.Controls.Add(Me.optShoriMode1)
        appearance34.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = appearance34
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(288, 88)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(144, 24)
        Me.JalnorexGroupBox1.SupportThemes = False
        Me.JalnorexGroupBox1.TabIndex = 1
        '
        'optShoriMode2
        '
        Me.optShoriMode2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.optShoriMode2.Checked = True
        Me.optShoriMode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoriMode2.Location = New System.Drawing.Point(88, 0)
        Me.optShoriMode2.Name = "optShoriMode2"
        Me.optShoriMode2.Size = New System.Drawing.Size(56, 24)
        Me.optShoriMode2.TabIndex = 4
        Me.optShoriMode2.TabStop = True
        Me.optShoriMode2.Text = "追加"
        '
        'optShoriMode1
        '
        Me.optShoriMode1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.optShoriMode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShoriMode1.Location = New System.Drawing.Point(0, 0)
        Me.optShoriMode1.Name = "optShoriMode1"
        Me.optShoriMode1.Size = New System.Drawing.Size(88, 24)
        Me.optShoriMode1.TabIndex = 3
        Me.optShoriMode1.Text = "全件引用"
        '
        'frmNkyBukaInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.JalnorexGroupBox1)
        Me.Controls.Add(Me.lblKyoBukaInfo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoBottom)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dgdBukaInfoMoto)
        Me.Controls.Add(Me.pnlBukaSaki)
        Me.Controls.Add(Me.lblBukaInfo)
        Me.Controls.Add(Me.picBukaMoto)
        Me.Name = "frmNkyBukaInfoEntry"
        Me.Text = "部課情報登録・訂正"
        Me.Controls.SetChildIndex(Me.picBukaMoto, 0)
        Me.Controls.SetChildIndex(Me.lblBukaInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlBukaSaki, 0)
        Me.Controls.SetChildIndex(Me.dgdBukaInfoMoto, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoBottom, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblKyoBukaInfo, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.dgdBukaInfoSaki.ResumeLayout(False)
        CType(Me.shtBukaInfoSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdBukaInfoMoto.ResumeLayout(False)
        CType(Me.shtBukaInfoMoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBukaSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBukaSaki.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

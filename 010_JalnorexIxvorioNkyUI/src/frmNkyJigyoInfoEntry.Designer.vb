Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Utility
Imports System.ComponentModel

Partial Class frmNkyJigyoInfoEntry
    Inherits frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnAdd As Framework.UI.JalnorexButton
    Friend WithEvents linMotoTop As Framework.UI.JalnorexLine
    Friend WithEvents linMotoBottom As Framework.UI.JalnorexLine
    Friend WithEvents linMotoLeft As Framework.UI.JalnorexLine
    Friend WithEvents linMotoRight As Framework.UI.JalnorexLine
    Friend WithEvents linSakiTop As Framework.UI.JalnorexLine
    Friend WithEvents linSakiBottom As Framework.UI.JalnorexLine
    Friend WithEvents linSakiLeft As Framework.UI.JalnorexLine
    Friend WithEvents linSakiRight As Framework.UI.JalnorexLine
    Friend WithEvents lblJigyoInfo As Framework.UI.JalnorexLabel
    Friend WithEvents picJigyoMoto As Framework.UI.JalnorexPictureBox
    Friend WithEvents pnlJigyoSaki As Framework.UI.JalnorexGroupBox
    Friend WithEvents dgdJigyoInfoSaki As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdJigyoInfoMoto As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtJigyoInfoMoto As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblKomonsakiJigyo As Framework.UI.JalnorexLabel
    Friend WithEvents btnJigyouHoken As Framework.UI.JalnorexButton
    Friend WithEvents shtJigyoInfoSaki As Framework.UI.JalnorexSheetEx
    Friend WithEvents pnlJigyoMotoGuide As Framework.UI.JalnorexPanel
    Friend WithEvents optShoriMode1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShoriMode2 As Framework.UI.JalnorexRadioButton

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim LblJigyoInfoAppear As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PnlJigyoSakiHeaderAppear As Infragistics.Win.Appearance
        Dim BtnJigyoHokenAppear As Infragistics.Win.Appearance
        Dim LblKomonsakiJigyoAppear As Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmNkyJigyoInfoEntry))
        PnlJigyoSakiHeaderAppear = New Infragistics.Win.Appearance
        BtnJigyoHokenAppear = New Infragistics.Win.Appearance
        LblKomonsakiJigyoAppear = New Infragistics.Win.Appearance
        Me.lblJigyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.picJigyoMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
        Me.pnlJigyoSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.linSakiRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linSakiTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdJigyoInfoSaki = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtJigyoInfoSaki = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.btnJigyouHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.dgdJigyoInfoMoto = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtJigyoInfoMoto = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton
        Me.linMotoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linMotoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.lblKomonsakiJigyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.pnlJigyoMotoGuide = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.optShoriMode1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShoriMode2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        CType(Me.pnlJigyoSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlJigyoSaki.SuspendLayout()
        Me.dgdJigyoInfoSaki.SuspendLayout()
        CType(Me.shtJigyoInfoSaki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdJigyoInfoMoto.SuspendLayout()
        CType(Me.shtJigyoInfoMoto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlJigyoMotoGuide.SuspendLayout()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F5KeyText = "ガイドより追加"
        Me.uclBaseFunction.F6KeyText = "行追加"
        Me.uclBaseFunction.F7KeyText = "行挿入"
        Me.uclBaseFunction.F8KeyText = "行削除"
        Me.uclBaseFunction.F9KeyText = " ﾌﾟﾚﾋﾞｭｰ"
        Me.uclBaseFunction.Name = "uclBaseFunction"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        Me.uclBaseFunction.TabIndex = 100
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Name = "btnAffirmation"
        Me.btnAffirmation.TabIndex = 8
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
        'lblJigyoInfo
        '
        LblJigyoInfoAppear.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblJigyoInfo.Appearance = LblJigyoInfoAppear
        Me.lblJigyoInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblJigyoInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblJigyoInfo.Name = "lblJigyoInfo"
        Me.lblJigyoInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblJigyoInfo.TabIndex = 8
        Me.lblJigyoInfo.Text = "事業所情報登録・訂正"
        '
        'picJigyoMoto
        '
        Me.picJigyoMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picJigyoMoto.BorderShadowColor = System.Drawing.Color.Empty
        Me.picJigyoMoto.Image = CType(resources.GetObject("picJigyoMoto.Image"), Object)
        Me.picJigyoMoto.Location = New System.Drawing.Point(16, 80)
        Me.picJigyoMoto.MaintainAspectRatio = False
        Me.picJigyoMoto.Name = "picJigyoMoto"
        Me.picJigyoMoto.Size = New System.Drawing.Size(424, 464)
        Me.picJigyoMoto.TabIndex = 1
        '
        'pnlJigyoSaki
        '
        Me.pnlJigyoSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlJigyoSaki.Controls.Add(Me.linSakiRight)
        Me.pnlJigyoSaki.Controls.Add(Me.linSakiLeft)
        Me.pnlJigyoSaki.Controls.Add(Me.linSakiBottom)
        Me.pnlJigyoSaki.Controls.Add(Me.linSakiTop)
        Me.pnlJigyoSaki.Controls.Add(Me.dgdJigyoInfoSaki)
        Me.pnlJigyoSaki.Controls.Add(Me.btnJigyouHoken)
        Me.pnlJigyoSaki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlJigyoSaki.ForeColor = System.Drawing.Color.Transparent
        PnlJigyoSakiHeaderAppear.ForeColor = System.Drawing.Color.Blue
        Me.pnlJigyoSaki.HeaderAppearance = PnlJigyoSakiHeaderAppear
        Me.pnlJigyoSaki.Location = New System.Drawing.Point(440, 72)
        Me.pnlJigyoSaki.Name = "pnlJigyoSaki"
        Me.pnlJigyoSaki.Size = New System.Drawing.Size(504, 472)
        Me.pnlJigyoSaki.SupportThemes = False
        Me.pnlJigyoSaki.TabIndex = 5
        Me.pnlJigyoSaki.Text = "給与計算　事業所情報"
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linSakiRight.Location = New System.Drawing.Point(441, 56)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 400)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linSakiLeft.Location = New System.Drawing.Point(48, 56)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 400)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linSakiBottom.Location = New System.Drawing.Point(48, 456)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(394, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linSakiTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linSakiTop.Location = New System.Drawing.Point(48, 56)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(394, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdJigyoInfoSaki
        '
        Me.dgdJigyoInfoSaki.AllowTabsResize = False
        Me.dgdJigyoInfoSaki.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdJigyoInfoSaki.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdJigyoInfoSaki.Controls.Add(Me.shtJigyoInfoSaki)
        Me.dgdJigyoInfoSaki.Location = New System.Drawing.Point(48, 56)
        Me.dgdJigyoInfoSaki.Name = "dgdJigyoInfoSaki"
        Me.dgdJigyoInfoSaki.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdJigyoInfoSaki.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Classic
        Me.dgdJigyoInfoSaki.ShowTabs = False
        Me.dgdJigyoInfoSaki.Size = New System.Drawing.Size(411, 400)
        Me.dgdJigyoInfoSaki.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdJigyoInfoSaki.TabIndex = 7
        '
        'shtJigyoInfoSaki
        '
        Me.shtJigyoInfoSaki.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Professional
        Me.shtJigyoInfoSaki.Data = CType(resources.GetObject("shtJigyoInfoSaki.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtJigyoInfoSaki.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoSaki.ExitOnArrows = True
        Me.shtJigyoInfoSaki.HoldBackColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoSaki.HoldForeColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoSaki.Location = New System.Drawing.Point(0, 0)
        Me.shtJigyoInfoSaki.MaxColumns = 4
        Me.shtJigyoInfoSaki.MaxRows = 18
        Me.shtJigyoInfoSaki.Name = "shtJigyoInfoSaki"
        Me.shtJigyoInfoSaki.SelectableArea = GrapeCity.Win.ElTabelle.SelectableArea.Flexible
        Me.shtJigyoInfoSaki.Size = New System.Drawing.Size(394, 400)
        Me.shtJigyoInfoSaki.TabIndex = 7
        Me.shtJigyoInfoSaki.Text = "Sheet1"
        Me.shtJigyoInfoSaki.HelpKind = Framework.Data.FwkConst.SheetHelpKind.SearchGuide
        '
        'btnJigyouHoken
        '
        BtnJigyoHokenAppear.ForeColor = System.Drawing.Color.Black
        BtnJigyoHokenAppear.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.btnJigyouHoken.Appearance = BtnJigyoHokenAppear
        Me.btnJigyouHoken.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnJigyouHoken.Location = New System.Drawing.Point(328, 16)
        Me.btnJigyouHoken.Name = "btnJigyouHoken"
        Me.btnJigyouHoken.Size = New System.Drawing.Size(128, 32)
        Me.btnJigyouHoken.TabIndex = 6
        Me.btnJigyouHoken.Text = "事業所別保険情報"
        '
        'dgdJigyoInfoMoto
        '
        Me.dgdJigyoInfoMoto.AllowTabsResize = False
        Me.dgdJigyoInfoMoto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdJigyoInfoMoto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdJigyoInfoMoto.Controls.Add(Me.shtJigyoInfoMoto)
        Me.dgdJigyoInfoMoto.Location = New System.Drawing.Point(32, 128)
        Me.dgdJigyoInfoMoto.Name = "dgdJigyoInfoMoto"
        Me.dgdJigyoInfoMoto.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdJigyoInfoMoto.ScrollBarStyle = GrapeCity.Win.ElTabelle.ScrollBarStyle.Classic
        Me.dgdJigyoInfoMoto.ShowTabs = False
        Me.dgdJigyoInfoMoto.Size = New System.Drawing.Size(272, 400)
        Me.dgdJigyoInfoMoto.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdJigyoInfoMoto.TabIndex = 3
        '
        'shtJigyoInfoMoto
        '
        Me.shtJigyoInfoMoto.CellsStyle = GrapeCity.Win.ElTabelle.VisualStyle.Professional
        Me.shtJigyoInfoMoto.Data = CType(resources.GetObject("shtJigyoInfoMoto.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtJigyoInfoMoto.DisabledBackColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoMoto.HoldBackColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoMoto.HoldForeColor = System.Drawing.Color.Empty
        Me.shtJigyoInfoMoto.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.shtJigyoInfoMoto.Location = New System.Drawing.Point(0, 0)
        Me.shtJigyoInfoMoto.MaxColumns = 2
        Me.shtJigyoInfoMoto.MaxRows = 18
        Me.shtJigyoInfoMoto.Name = "shtJigyoInfoMoto"
        Me.shtJigyoInfoMoto.Size = New System.Drawing.Size(255, 400)
        Me.shtJigyoInfoMoto.TabIndex = 3
        Me.shtJigyoInfoMoto.ViewMode = GrapeCity.Win.ElTabelle.ViewMode.Preview
        Me.shtJigyoInfoMoto.HelpKind = Framework.Data.FwkConst.SheetHelpKind.SearchGuide
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(336, 296)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 4
        Me.btnAdd.Text = "追加"
        '
        'linMotoTop
        '
        Me.linMotoTop.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linMotoTop.Location = New System.Drawing.Point(32, 128)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(256, 1)
        Me.linMotoTop.TabIndex = 1696
        Me.linMotoTop.TabStop = False
        '
        'linMotoBottom
        '
        Me.linMotoBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoBottom.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linMotoBottom.Location = New System.Drawing.Point(32, 527)
        Me.linMotoBottom.Name = "linMotoBottom"
        Me.linMotoBottom.Size = New System.Drawing.Size(256, 1)
        Me.linMotoBottom.TabIndex = 1697
        Me.linMotoBottom.TabStop = False
        '
        'linMotoLeft
        '
        Me.linMotoLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoLeft.LineStyle = System.Drawing.Drawing2D.DashStyle.Solid
        Me.linMotoLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMotoLeft.Location = New System.Drawing.Point(32, 128)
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
        Me.linMotoRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMotoRight.Location = New System.Drawing.Point(287, 128)
        Me.linMotoRight.Name = "linMotoRight"
        Me.linMotoRight.Size = New System.Drawing.Size(1, 400)
        Me.linMotoRight.TabIndex = 1699
        Me.linMotoRight.TabStop = False
        '
        'lblKomonsakiJigyo
        '
        LblKomonsakiJigyoAppear.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblKomonsakiJigyo.Appearance = LblKomonsakiJigyoAppear
        Me.lblKomonsakiJigyo.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblKomonsakiJigyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKomonsakiJigyo.Location = New System.Drawing.Point(32, 96)
        Me.lblKomonsakiJigyo.Name = "lblKomonsakiJigyo"
        Me.lblKomonsakiJigyo.Size = New System.Drawing.Size(200, 24)
        Me.lblKomonsakiJigyo.TabIndex = 1700
        Me.lblKomonsakiJigyo.Text = "顧問先情報　事業所情報ガイド"
        '
        'pnlJigyoMotoGuide
        '
        Me.pnlJigyoMotoGuide.Controls.Add(Me.optShoriMode1)
        Me.pnlJigyoMotoGuide.Controls.Add(Me.optShoriMode2)
        Me.pnlJigyoMotoGuide.Location = New System.Drawing.Point(232, 96)
        Me.pnlJigyoMotoGuide.Name = "pnlJigyoMotoGuide"
        Me.pnlJigyoMotoGuide.Size = New System.Drawing.Size(144, 24)
        Me.pnlJigyoMotoGuide.TabIndex = 1
        '
        'optShoriMode1
        '
        Me.optShoriMode1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.optShoriMode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.optShoriMode1.Location = New System.Drawing.Point(0, 0)
        Me.optShoriMode1.Name = "optShoriMode1"
        Me.optShoriMode1.Size = New System.Drawing.Size(88, 24)
        Me.optShoriMode1.TabIndex = 2
        Me.optShoriMode1.Text = "全件引用"
        '
        'optShoriMode2
        '
        Me.optShoriMode2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.optShoriMode2.Checked = True
        Me.optShoriMode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.optShoriMode2.Location = New System.Drawing.Point(88, 0)
        Me.optShoriMode2.Name = "optShoriMode2"
        Me.optShoriMode2.Size = New System.Drawing.Size(56, 24)
        Me.optShoriMode2.TabIndex = 2
        Me.optShoriMode2.TabStop = True
        Me.optShoriMode2.Text = "追加"
        '
        'frmNkyJigyoInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.pnlJigyoMotoGuide)
        Me.Controls.Add(Me.lblKomonsakiJigyo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoBottom)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.dgdJigyoInfoMoto)
        Me.Controls.Add(Me.pnlJigyoSaki)
        Me.Controls.Add(Me.lblJigyoInfo)
        Me.Controls.Add(Me.picJigyoMoto)
        Me.Name = "frmNkyJigyoInfoEntry"
        Me.Text = "事業所情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.picJigyoMoto, 0)
        Me.Controls.SetChildIndex(Me.lblJigyoInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlJigyoSaki, 0)
        Me.Controls.SetChildIndex(Me.dgdJigyoInfoMoto, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoBottom, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblKomonsakiJigyo, 0)
        Me.Controls.SetChildIndex(Me.pnlJigyoMotoGuide, 0)
        CType(Me.pnlJigyoSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlJigyoSaki.ResumeLayout(False)
        Me.dgdJigyoInfoSaki.ResumeLayout(False)
        CType(Me.shtJigyoInfoSaki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdJigyoInfoMoto.ResumeLayout(False)
        CType(Me.shtJigyoInfoMoto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlJigyoMotoGuide.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

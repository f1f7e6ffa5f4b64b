Option Strict Off
Option Explicit On

Partial Class frmNkyShainTankaInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SheetToolTipDataCollection2 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainTankaInfo))
        Dim SheetToolTipDataCollection3 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim SheetToolTipDataCollection4 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.optKyuyoShoyo2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKyuyoShoyo1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdTanka = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtTanka = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linShikyuRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linShikyuLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linShikyuBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linShikyuTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdShikyu = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtShikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.linKojoRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKojoLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKojoBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linKojoTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdKojo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKai1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.JalnorexPanel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        Me.pnlOptKyuyoShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdTanka.SuspendLayout()
        CType(Me.shtTanka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdShikyu.SuspendLayout()
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdKojo.SuspendLayout()
        CType(Me.shtKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlOptKyuyoShoyo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTeiseiMode
        '
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = Appearance1
        Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeiseiMode.Location = New System.Drawing.Point(728, 0)
        Me.lblTeiseiMode.Name = "lblTeiseiMode"
        Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
        Me.lblTeiseiMode.TabIndex = 1737
        Me.lblTeiseiMode.Text = CORRECTION_MODE
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.Using
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 60
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance2
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1734
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance3
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(32, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1733
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance4
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(112, 24)
        Me.lblMainTitle.TabIndex = 1732
        Me.lblMainTitle.Text = "給与単価情報"
        '
        'optKyuyoShoyo2
        '
        Me.optKyuyoShoyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKyuyoShoyo2.Location = New System.Drawing.Point(88, 4)
        Me.optKyuyoShoyo2.Name = "optKyuyoShoyo2"
        Me.optKyuyoShoyo2.Size = New System.Drawing.Size(72, 24)
        Me.optKyuyoShoyo2.TabIndex = 4
        Me.optKyuyoShoyo2.Text = "賞与"
        '
        'optKyuyoShoyo1
        '
        Me.optKyuyoShoyo1.Checked = True
        Me.optKyuyoShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKyuyoShoyo1.Location = New System.Drawing.Point(9, 4)
        Me.optKyuyoShoyo1.Name = "optKyuyoShoyo1"
        Me.optKyuyoShoyo1.Size = New System.Drawing.Size(72, 24)
        Me.optKyuyoShoyo1.TabIndex = 4
        Me.optKyuyoShoyo1.TabStop = True
        Me.optKyuyoShoyo1.Text = "給与"
        '
        'linRight
        '
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(296, 160)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 320)
        Me.linRight.TabIndex = 1758
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 160)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 320)
        Me.linLeft.TabIndex = 1757
        Me.linLeft.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 480)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(280, 1)
        Me.linBottom.TabIndex = 1756
        Me.linBottom.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(16, 160)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(280, 1)
        Me.linTop.TabIndex = 1755
        Me.linTop.TabStop = False
        '
        'dgdTanka
        '
        Me.dgdTanka.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdTanka.Controls.Add(Me.shtTanka)
        Me.dgdTanka.KeepHighlighted = False
        Me.dgdTanka.Location = New System.Drawing.Point(16, 160)
        Me.dgdTanka.Name = "dgdTanka"
        Me.dgdTanka.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdTanka.ShowTabs = False
        Me.dgdTanka.Size = New System.Drawing.Size(280, 320)
        Me.dgdTanka.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdTanka.TabIndex = 16
        '
        'shtTanka
        '
        Me.shtTanka.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtTanka.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtTanka.Data = CType(resources.GetObject("shtTanka.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtTanka.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ShainCode
        Me.shtTanka.HoldBackColor = System.Drawing.Color.Empty
        Me.shtTanka.HoldForeColor = System.Drawing.Color.Empty
        Me.shtTanka.Location = New System.Drawing.Point(0, 0)
        Me.shtTanka.Name = "shtTanka"
        Me.shtTanka.Size = New System.Drawing.Size(263, 320)
        Me.shtTanka.TabIndex = 5
        Me.shtTanka.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'linShikyuRight
        '
        Me.linShikyuRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShikyuRight.Location = New System.Drawing.Point(568, 160)
        Me.linShikyuRight.Name = "linShikyuRight"
        Me.linShikyuRight.Size = New System.Drawing.Size(1, 320)
        Me.linShikyuRight.TabIndex = 1763
        Me.linShikyuRight.TabStop = False
        '
        'linShikyuLeft
        '
        Me.linShikyuLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShikyuLeft.Location = New System.Drawing.Point(312, 160)
        Me.linShikyuLeft.Name = "linShikyuLeft"
        Me.linShikyuLeft.Size = New System.Drawing.Size(1, 320)
        Me.linShikyuLeft.TabIndex = 1762
        Me.linShikyuLeft.TabStop = False
        '
        'linShikyuBottom
        '
        Me.linShikyuBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShikyuBottom.Location = New System.Drawing.Point(312, 480)
        Me.linShikyuBottom.Name = "linShikyuBottom"
        Me.linShikyuBottom.Size = New System.Drawing.Size(256, 1)
        Me.linShikyuBottom.TabIndex = 1761
        Me.linShikyuBottom.TabStop = False
        '
        'linShikyuTop
        '
        Me.linShikyuTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShikyuTop.Location = New System.Drawing.Point(312, 160)
        Me.linShikyuTop.Name = "linShikyuTop"
        Me.linShikyuTop.Size = New System.Drawing.Size(256, 1)
        Me.linShikyuTop.TabIndex = 1760
        Me.linShikyuTop.TabStop = False
        '
        'dgdShikyu
        '
        Me.dgdShikyu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShikyu.Controls.Add(Me.shtShikyu)
        Me.dgdShikyu.KeepHighlighted = False
        Me.dgdShikyu.Location = New System.Drawing.Point(312, 160)
        Me.dgdShikyu.Name = "dgdShikyu"
        Me.dgdShikyu.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShikyu.ShowTabs = False
        Me.dgdShikyu.Size = New System.Drawing.Size(256, 320)
        Me.dgdShikyu.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShikyu.TabIndex = 17
        '
        'shtShikyu
        '
        Me.shtShikyu.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShikyu.CustomToolTipInfo = SheetToolTipDataCollection3
        Me.shtShikyu.Data = CType(resources.GetObject("shtShikyu.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShikyu.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ShainCode
        Me.shtShikyu.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShikyu.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShikyu.Location = New System.Drawing.Point(0, 0)
        Me.shtShikyu.Name = "shtShikyu"
        Me.shtShikyu.Size = New System.Drawing.Size(239, 320)
        Me.shtShikyu.TabIndex = 6
        Me.shtShikyu.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'linKojoRight
        '
        Me.linKojoRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKojoRight.Location = New System.Drawing.Point(840, 160)
        Me.linKojoRight.Name = "linKojoRight"
        Me.linKojoRight.Size = New System.Drawing.Size(1, 320)
        Me.linKojoRight.TabIndex = 1768
        Me.linKojoRight.TabStop = False
        '
        'linKojoLeft
        '
        Me.linKojoLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKojoLeft.Location = New System.Drawing.Point(584, 160)
        Me.linKojoLeft.Name = "linKojoLeft"
        Me.linKojoLeft.Size = New System.Drawing.Size(1, 320)
        Me.linKojoLeft.TabIndex = 1767
        Me.linKojoLeft.TabStop = False
        '
        'linKojoBottom
        '
        Me.linKojoBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKojoBottom.Location = New System.Drawing.Point(584, 479)
        Me.linKojoBottom.Name = "linKojoBottom"
        Me.linKojoBottom.Size = New System.Drawing.Size(256, 1)
        Me.linKojoBottom.TabIndex = 1766
        Me.linKojoBottom.TabStop = False
        '
        'linKojoTop
        '
        Me.linKojoTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKojoTop.Location = New System.Drawing.Point(584, 160)
        Me.linKojoTop.Name = "linKojoTop"
        Me.linKojoTop.Size = New System.Drawing.Size(256, 1)
        Me.linKojoTop.TabIndex = 1765
        Me.linKojoTop.TabStop = False
        '
        'dgdKojo
        '
        Me.dgdKojo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKojo.Controls.Add(Me.shtKojo)
        Me.dgdKojo.KeepHighlighted = False
        Me.dgdKojo.Location = New System.Drawing.Point(584, 160)
        Me.dgdKojo.Name = "dgdKojo"
        Me.dgdKojo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKojo.ShowTabs = False
        Me.dgdKojo.Size = New System.Drawing.Size(256, 320)
        Me.dgdKojo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKojo.TabIndex = 18
        '
        'shtKojo
        '
        Me.shtKojo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKojo.CustomToolTipInfo = SheetToolTipDataCollection4
        Me.shtKojo.Data = CType(resources.GetObject("shtKojo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKojo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ShainCode
        Me.shtKojo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKojo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKojo.Location = New System.Drawing.Point(0, 0)
        Me.shtKojo.Name = "shtKojo"
        Me.shtKojo.Size = New System.Drawing.Size(239, 320)
        Me.shtKojo.TabIndex = 7
        Me.shtKojo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblShainName
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance5
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 1770
        '
        'lblBukaName
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance6
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1769
        '
        'gpbShainSentaku
        '
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance7
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 61
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        '
        'optShainSentaku3
        '
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 63
        Me.optShainSentaku3.Text = "退職"
        '
        'optShainSentaku2
        '
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 62
        Me.optShainSentaku2.Text = "在職"
        '
        'optShainSentaku1
        '
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 61
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        '
        'optMonth12
        '
        Me.optMonth12.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth12.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth12.Location = New System.Drawing.Point(734, 8)
        Me.optMonth12.Name = "optMonth12"
        Me.optMonth12.Size = New System.Drawing.Size(65, 24)
        Me.optMonth12.TabIndex = 62
        Me.optMonth12.TabStop = True
        Me.optMonth12.Text = "12月"
        Me.optMonth12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth12.UseVisualStyleBackColor = False
        '
        'optMonth11
        '
        Me.optMonth11.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth11.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth11.Location = New System.Drawing.Point(668, 8)
        Me.optMonth11.Name = "optMonth11"
        Me.optMonth11.Size = New System.Drawing.Size(65, 24)
        Me.optMonth11.TabIndex = 62
        Me.optMonth11.TabStop = True
        Me.optMonth11.Text = "11月"
        Me.optMonth11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth11.UseVisualStyleBackColor = False
        '
        'optMonth10
        '
        Me.optMonth10.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth10.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth10.Location = New System.Drawing.Point(602, 8)
        Me.optMonth10.Name = "optMonth10"
        Me.optMonth10.Size = New System.Drawing.Size(65, 24)
        Me.optMonth10.TabIndex = 62
        Me.optMonth10.TabStop = True
        Me.optMonth10.Text = "10月"
        Me.optMonth10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth10.UseVisualStyleBackColor = False
        '
        'optMonth9
        '
        Me.optMonth9.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth9.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optMonth9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth9.Location = New System.Drawing.Point(536, 8)
        Me.optMonth9.Name = "optMonth9"
        Me.optMonth9.Size = New System.Drawing.Size(65, 24)
        Me.optMonth9.TabIndex = 62
        Me.optMonth9.TabStop = True
        Me.optMonth9.Text = "9月"
        Me.optMonth9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth9.UseVisualStyleBackColor = False
        '
        'optMonth8
        '
        Me.optMonth8.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.optMonth8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth8.Location = New System.Drawing.Point(470, 8)
        Me.optMonth8.Name = "optMonth8"
        Me.optMonth8.Size = New System.Drawing.Size(65, 24)
        Me.optMonth8.TabIndex = 62
        Me.optMonth8.TabStop = True
        Me.optMonth8.Text = "8月"
        Me.optMonth8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth8.UseVisualStyleBackColor = False
        '
        'optMonth7
        '
        Me.optMonth7.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth7.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth7.Location = New System.Drawing.Point(404, 8)
        Me.optMonth7.Name = "optMonth7"
        Me.optMonth7.Size = New System.Drawing.Size(65, 24)
        Me.optMonth7.TabIndex = 62
        Me.optMonth7.TabStop = True
        Me.optMonth7.Text = "7月"
        Me.optMonth7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth7.UseVisualStyleBackColor = False
        '
        'optMonth6
        '
        Me.optMonth6.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth6.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth6.Location = New System.Drawing.Point(338, 8)
        Me.optMonth6.Name = "optMonth6"
        Me.optMonth6.Size = New System.Drawing.Size(65, 24)
        Me.optMonth6.TabIndex = 62
        Me.optMonth6.TabStop = True
        Me.optMonth6.Text = "6月"
        Me.optMonth6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth6.UseVisualStyleBackColor = False
        '
        'optMonth5
        '
        Me.optMonth5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth5.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth5.Location = New System.Drawing.Point(272, 8)
        Me.optMonth5.Name = "optMonth5"
        Me.optMonth5.Size = New System.Drawing.Size(65, 24)
        Me.optMonth5.TabIndex = 62
        Me.optMonth5.TabStop = True
        Me.optMonth5.Text = "5月"
        Me.optMonth5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth5.UseVisualStyleBackColor = False
        '
        'optMonth4
        '
        Me.optMonth4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth4.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optMonth4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth4.Location = New System.Drawing.Point(206, 8)
        Me.optMonth4.Name = "optMonth4"
        Me.optMonth4.Size = New System.Drawing.Size(65, 24)
        Me.optMonth4.TabIndex = 62
        Me.optMonth4.TabStop = True
        Me.optMonth4.Text = "4月"
        Me.optMonth4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth4.UseVisualStyleBackColor = False
        '
        'optMonth3
        '
        Me.optMonth3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth3.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth3.Location = New System.Drawing.Point(140, 8)
        Me.optMonth3.Name = "optMonth3"
        Me.optMonth3.Size = New System.Drawing.Size(65, 24)
        Me.optMonth3.TabIndex = 62
        Me.optMonth3.TabStop = True
        Me.optMonth3.Text = "3月"
        Me.optMonth3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth3.UseVisualStyleBackColor = False
        '
        'optMonth2
        '
        Me.optMonth2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth2.Location = New System.Drawing.Point(74, 8)
        Me.optMonth2.Name = "optMonth2"
        Me.optMonth2.Size = New System.Drawing.Size(65, 24)
        Me.optMonth2.TabIndex = 62
        Me.optMonth2.TabStop = True
        Me.optMonth2.Text = "2月"
        Me.optMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth2.UseVisualStyleBackColor = False
        '
        'optMonth1
        '
        Me.optMonth1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth1.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optMonth1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth1.Location = New System.Drawing.Point(8, 8)
        Me.optMonth1.Name = "optMonth1"
        Me.optMonth1.Size = New System.Drawing.Size(65, 24)
        Me.optMonth1.TabIndex = 62
        Me.optMonth1.TabStop = True
        Me.optMonth1.Text = "1月"
        Me.optMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth1.UseVisualStyleBackColor = False
        '
        'optKai5
        '
        Me.optKai5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai5.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai5.Location = New System.Drawing.Point(272, 8)
        Me.optKai5.Name = "optKai5"
        Me.optKai5.Size = New System.Drawing.Size(65, 24)
        Me.optKai5.TabIndex = 7
        Me.optKai5.TabStop = True
        Me.optKai5.Text = "5回"
        Me.optKai5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai5.UseVisualStyleBackColor = False
        Me.optKai5.Visible = False
        '
        'optKai4
        '
        Me.optKai4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai4.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.optKai4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai4.Location = New System.Drawing.Point(206, 8)
        Me.optKai4.Name = "optKai4"
        Me.optKai4.Size = New System.Drawing.Size(65, 24)
        Me.optKai4.TabIndex = 6
        Me.optKai4.TabStop = True
        Me.optKai4.Text = "4回"
        Me.optKai4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai4.UseVisualStyleBackColor = False
        Me.optKai4.Visible = False
        '
        'optKai3
        '
        Me.optKai3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(136, Byte), Integer))
        Me.optKai3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai3.Location = New System.Drawing.Point(139, 8)
        Me.optKai3.Name = "optKai3"
        Me.optKai3.Size = New System.Drawing.Size(65, 24)
        Me.optKai3.TabIndex = 5
        Me.optKai3.TabStop = True
        Me.optKai3.Text = "3回"
        Me.optKai3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai3.UseVisualStyleBackColor = False
        Me.optKai3.Visible = False
        '
        'optKai2
        '
        Me.optKai2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai2.BackColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer))
        Me.optKai2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai2.Location = New System.Drawing.Point(73, 8)
        Me.optKai2.Name = "optKai2"
        Me.optKai2.Size = New System.Drawing.Size(65, 24)
        Me.optKai2.TabIndex = 4
        Me.optKai2.TabStop = True
        Me.optKai2.Text = "2回"
        Me.optKai2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai2.UseVisualStyleBackColor = False
        Me.optKai2.Visible = False
        '
        'optKai1
        '
        Me.optKai1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai1.BackColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(179, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.optKai1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai1.Location = New System.Drawing.Point(8, 8)
        Me.optKai1.Name = "optKai1"
        Me.optKai1.Size = New System.Drawing.Size(65, 24)
        Me.optKai1.TabIndex = 3
        Me.optKai1.TabStop = True
        Me.optKai1.Text = "1回"
        Me.optKai1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai1.UseVisualStyleBackColor = False
        Me.optKai1.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Controls.Add(Me.optMonth1)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth12)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth11)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth10)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth9)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth8)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth7)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth6)
        Me.JalnorexPanel1.Controls.Add(Me.optKai1)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth4)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth5)
        Me.JalnorexPanel1.Controls.Add(Me.optKai5)
        Me.JalnorexPanel1.Controls.Add(Me.optKai4)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth3)
        Me.JalnorexPanel1.Controls.Add(Me.optKai3)
        Me.JalnorexPanel1.Controls.Add(Me.optMonth2)
        Me.JalnorexPanel1.Controls.Add(Me.optKai2)
        Me.JalnorexPanel1.Location = New System.Drawing.Point(16, 80)
        Me.JalnorexPanel1.Name = "JalnorexPanel1"
        Me.JalnorexPanel1.Size = New System.Drawing.Size(808, 40)
        Me.JalnorexPanel1.TabIndex = 62
        '
        'pnlOptKyuyoShoyo
        '
        Me.pnlOptKyuyoShoyo.Controls.Add(Me.optKyuyoShoyo2)
        Me.pnlOptKyuyoShoyo.Controls.Add(Me.optKyuyoShoyo1)
        Me.pnlOptKyuyoShoyo.Location = New System.Drawing.Point(16, 126)
        Me.pnlOptKyuyoShoyo.Name = "pnlOptKyuyoShoyo"
        Me.pnlOptKyuyoShoyo.Size = New System.Drawing.Size(192, 32)
        Me.pnlOptKyuyoShoyo.TabIndex = 1771
        '
        'frmNkyShainTankaInfo
        '
        Me.Controls.Add(Me.pnlOptKyuyoShoyo)
        Me.Controls.Add(Me.JalnorexPanel1)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.linKojoRight)
        Me.Controls.Add(Me.linKojoLeft)
        Me.Controls.Add(Me.linKojoBottom)
        Me.Controls.Add(Me.linKojoTop)
        Me.Controls.Add(Me.dgdKojo)
        Me.Controls.Add(Me.linShikyuRight)
        Me.Controls.Add(Me.linShikyuLeft)
        Me.Controls.Add(Me.linShikyuBottom)
        Me.Controls.Add(Me.linShikyuTop)
        Me.Controls.Add(Me.dgdShikyu)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdTanka)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyShainTankaInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.dgdTanka, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.dgdShikyu, 0)
        Me.Controls.SetChildIndex(Me.linShikyuTop, 0)
        Me.Controls.SetChildIndex(Me.linShikyuBottom, 0)
        Me.Controls.SetChildIndex(Me.linShikyuLeft, 0)
        Me.Controls.SetChildIndex(Me.linShikyuRight, 0)
        Me.Controls.SetChildIndex(Me.dgdKojo, 0)
        Me.Controls.SetChildIndex(Me.linKojoTop, 0)
        Me.Controls.SetChildIndex(Me.linKojoBottom, 0)
        Me.Controls.SetChildIndex(Me.linKojoLeft, 0)
        Me.Controls.SetChildIndex(Me.linKojoRight, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlOptKyuyoShoyo, 0)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdTanka.ResumeLayout(False)
        CType(Me.shtTanka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdShikyu.ResumeLayout(False)
        CType(Me.shtShikyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdKojo.ResumeLayout(False)
        CType(Me.shtKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlOptKyuyoShoyo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

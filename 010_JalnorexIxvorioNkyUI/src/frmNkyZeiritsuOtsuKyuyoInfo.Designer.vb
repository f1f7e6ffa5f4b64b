Partial Class frmNkyZeiritsuOtsuKyuyoInfo
    Inherits frmNkyTreePageBase

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuOtsuKyuyoInfo))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblZeiritsuOtsuKyuyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShakaiHokenKojogo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKingakuWariai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKasanZeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbBepyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdOtsuKyuyoInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtOtsuKyuyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.txtShakaiHokenKojogoMiman = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKingakuWariaiMiman = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKasanZeigakuMiman = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKasanZeigakuOver = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKingakuWariaiOver = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShakaiHokenKojogoOver = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblMiman1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOver1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblPercent1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblPercent2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBepyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFuyoKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtFuyoKojo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblEn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEn3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMiman = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOver = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.JalnorexLabel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTekiyoDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblEn4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblPercent3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOver2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKasanZeigakuOver2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKingakuWariaiOver2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShakaiHokenKojogoOver2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        CType(Me.gpbBepyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbBepyo.SuspendLayout()
        Me.dgdOtsuKyuyoInfo.SuspendLayout()
        CType(Me.shtOtsuKyuyoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakaiHokenKojogoMiman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKingakuWariaiMiman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKasanZeigakuMiman, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKasanZeigakuOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKingakuWariaiOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakaiHokenKojogoOver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoKojo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKasanZeigakuOver2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKingakuWariaiOver2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShakaiHokenKojogoOver2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 12
        '
        'lblZeiritsuOtsuKyuyoInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZeiritsuOtsuKyuyoInfo.Appearance = Appearance1
        Me.lblZeiritsuOtsuKyuyoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuOtsuKyuyoInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuOtsuKyuyoInfo.Name = "lblZeiritsuOtsuKyuyoInfo"
        Me.lblZeiritsuOtsuKyuyoInfo.Size = New System.Drawing.Size(120, 24)
        Me.lblZeiritsuOtsuKyuyoInfo.TabIndex = 1647
        Me.lblZeiritsuOtsuKyuyoInfo.Text = "給与乙欄税額表"
        '
        'lblShakaiHokenKojogo
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShakaiHokenKojogo.Appearance = Appearance2
        Me.lblShakaiHokenKojogo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShakaiHokenKojogo.Location = New System.Drawing.Point(24, 112)
        Me.lblShakaiHokenKojogo.Name = "lblShakaiHokenKojogo"
        Me.lblShakaiHokenKojogo.Size = New System.Drawing.Size(112, 32)
        Me.lblShakaiHokenKojogo.TabIndex = 1648
        Me.lblShakaiHokenKojogo.Text = "社会保険控除後の給与等の金額"
        '
        'lblKingakuWariai
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKingakuWariai.Appearance = Appearance3
        Me.lblKingakuWariai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKingakuWariai.Location = New System.Drawing.Point(168, 112)
        Me.lblKingakuWariai.Name = "lblKingakuWariai"
        Me.lblKingakuWariai.Size = New System.Drawing.Size(72, 32)
        Me.lblKingakuWariai.TabIndex = 1649
        Me.lblKingakuWariai.Text = "金額に相当する割合"
        '
        'lblKasanZeigaku
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKasanZeigaku.Appearance = Appearance4
        Me.lblKasanZeigaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKasanZeigaku.Location = New System.Drawing.Point(272, 112)
        Me.lblKasanZeigaku.Name = "lblKasanZeigaku"
        Me.lblKasanZeigaku.Size = New System.Drawing.Size(64, 32)
        Me.lblKasanZeigaku.TabIndex = 1650
        Me.lblKasanZeigaku.Text = "加算税額"
        '
        'gpbBepyo
        '
        Me.gpbBepyo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpbBepyo.Controls.Add(Me.linBottom)
        Me.gpbBepyo.Controls.Add(Me.linRight)
        Me.gpbBepyo.Controls.Add(Me.linLeft)
        Me.gpbBepyo.Controls.Add(Me.linTop)
        Me.gpbBepyo.Controls.Add(Me.dgdOtsuKyuyoInfo)
        Me.gpbBepyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbBepyo.HeaderAppearance = Appearance5
        Me.gpbBepyo.Location = New System.Drawing.Point(408, 40)
        Me.gpbBepyo.Name = "gpbBepyo"
        Me.gpbBepyo.Size = New System.Drawing.Size(392, 464)
        Me.gpbBepyo.TabIndex = 11
        Me.gpbBepyo.Text = "別表"
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 451)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(330, 1)
        Me.linBottom.TabIndex = 1666
        Me.linBottom.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(353, 32)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 1668
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(24, 32)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 1667
        Me.linLeft.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 32)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(330, 1)
        Me.linTop.TabIndex = 1665
        Me.linTop.TabStop = False
        '
        'dgdOtsuKyuyoInfo
        '
        Me.dgdOtsuKyuyoInfo.AllowTabsResize = False
        Me.dgdOtsuKyuyoInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdOtsuKyuyoInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdOtsuKyuyoInfo.Controls.Add(Me.shtOtsuKyuyoInfo)
        Me.dgdOtsuKyuyoInfo.Location = New System.Drawing.Point(24, 32)
        Me.dgdOtsuKyuyoInfo.Name = "dgdOtsuKyuyoInfo"
        Me.dgdOtsuKyuyoInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdOtsuKyuyoInfo.ShowTabs = False
        Me.dgdOtsuKyuyoInfo.Size = New System.Drawing.Size(347, 420)
        Me.dgdOtsuKyuyoInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdOtsuKyuyoInfo.TabIndex = 8
        '
        'shtOtsuKyuyoInfo
        '
        Me.shtOtsuKyuyoInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtOtsuKyuyoInfo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtOtsuKyuyoInfo.Data = CType(resources.GetObject("shtOtsuKyuyoInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtOtsuKyuyoInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ToolTip
        Me.shtOtsuKyuyoInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtOtsuKyuyoInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtOtsuKyuyoInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtOtsuKyuyoInfo.Name = "shtOtsuKyuyoInfo"
        Me.shtOtsuKyuyoInfo.Size = New System.Drawing.Size(330, 420)
        Me.shtOtsuKyuyoInfo.TabIndex = 8
        Me.shtOtsuKyuyoInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'txtShakaiHokenKojogoMiman
        '
        Me.txtShakaiHokenKojogoMiman.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoMiman.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShakaiHokenKojogoMiman.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShakaiHokenKojogoMiman.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtShakaiHokenKojogoMiman.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShakaiHokenKojogoMiman.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoMiman.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShakaiHokenKojogoMiman.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShakaiHokenKojogoMiman.Location = New System.Drawing.Point(24, 152)
        Me.txtShakaiHokenKojogoMiman.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShakaiHokenKojogoMiman.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoMiman.Name = "txtShakaiHokenKojogoMiman"
        Me.txtShakaiHokenKojogoMiman.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShakaiHokenKojogoMiman.Size = New System.Drawing.Size(104, 24)
        Me.txtShakaiHokenKojogoMiman.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoMiman.TabIndex = 1
        Me.txtShakaiHokenKojogoMiman.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShakaiHokenKojogoMiman.Value = Nothing
        '
        'txtKingakuWariaiMiman
        '
        Me.txtKingakuWariaiMiman.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiMiman.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKingakuWariaiMiman.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKingakuWariaiMiman.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKingakuWariaiMiman.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", "")
        Me.txtKingakuWariaiMiman.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiMiman.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKingakuWariaiMiman.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKingakuWariaiMiman.Location = New System.Drawing.Point(168, 152)
        Me.txtKingakuWariaiMiman.MaxValue = New Decimal(New Integer() {99999, 0, 0, 196608})
        Me.txtKingakuWariaiMiman.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiMiman.Name = "txtKingakuWariaiMiman"
        Me.txtKingakuWariaiMiman.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKingakuWariaiMiman.Size = New System.Drawing.Size(56, 24)
        Me.txtKingakuWariaiMiman.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiMiman.TabIndex = 2
        Me.txtKingakuWariaiMiman.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKingakuWariaiMiman.Value = Nothing
        '
        'txtKasanZeigakuMiman
        '
        Me.txtKasanZeigakuMiman.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuMiman.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKasanZeigakuMiman.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKasanZeigakuMiman.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKasanZeigakuMiman.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKasanZeigakuMiman.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuMiman.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKasanZeigakuMiman.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKasanZeigakuMiman.Location = New System.Drawing.Point(256, 152)
        Me.txtKasanZeigakuMiman.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKasanZeigakuMiman.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuMiman.Name = "txtKasanZeigakuMiman"
        Me.txtKasanZeigakuMiman.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKasanZeigakuMiman.Size = New System.Drawing.Size(104, 24)
        Me.txtKasanZeigakuMiman.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuMiman.TabIndex = 3
        Me.txtKasanZeigakuMiman.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKasanZeigakuMiman.Value = Nothing
        '
        'txtKasanZeigakuOver
        '
        Me.txtKasanZeigakuOver.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuOver.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKasanZeigakuOver.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKasanZeigakuOver.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKasanZeigakuOver.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKasanZeigakuOver.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuOver.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKasanZeigakuOver.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKasanZeigakuOver.Location = New System.Drawing.Point(256, 184)
        Me.txtKasanZeigakuOver.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKasanZeigakuOver.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuOver.Name = "txtKasanZeigakuOver"
        Me.txtKasanZeigakuOver.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKasanZeigakuOver.Size = New System.Drawing.Size(104, 24)
        Me.txtKasanZeigakuOver.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuOver.TabIndex = 6
        Me.txtKasanZeigakuOver.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKasanZeigakuOver.Value = Nothing
        '
        'txtKingakuWariaiOver
        '
        Me.txtKingakuWariaiOver.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiOver.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKingakuWariaiOver.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKingakuWariaiOver.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKingakuWariaiOver.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", "")
        Me.txtKingakuWariaiOver.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiOver.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKingakuWariaiOver.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKingakuWariaiOver.Location = New System.Drawing.Point(168, 184)
        Me.txtKingakuWariaiOver.MaxValue = New Decimal(New Integer() {99999, 0, 0, 196608})
        Me.txtKingakuWariaiOver.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiOver.Name = "txtKingakuWariaiOver"
        Me.txtKingakuWariaiOver.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKingakuWariaiOver.Size = New System.Drawing.Size(56, 24)
        Me.txtKingakuWariaiOver.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiOver.TabIndex = 5
        Me.txtKingakuWariaiOver.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKingakuWariaiOver.Value = Nothing
        '
        'txtShakaiHokenKojogoOver
        '
        Me.txtShakaiHokenKojogoOver.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShakaiHokenKojogoOver.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShakaiHokenKojogoOver.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtShakaiHokenKojogoOver.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShakaiHokenKojogoOver.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoOver.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShakaiHokenKojogoOver.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShakaiHokenKojogoOver.Location = New System.Drawing.Point(24, 184)
        Me.txtShakaiHokenKojogoOver.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver.Name = "txtShakaiHokenKojogoOver"
        Me.txtShakaiHokenKojogoOver.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShakaiHokenKojogoOver.Size = New System.Drawing.Size(104, 24)
        Me.txtShakaiHokenKojogoOver.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoOver.TabIndex = 4
        Me.txtShakaiHokenKojogoOver.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShakaiHokenKojogoOver.Value = Nothing
        '
        'lblMiman1
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMiman1.Appearance = Appearance6
        Me.lblMiman1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMiman1.Location = New System.Drawing.Point(128, 152)
        Me.lblMiman1.Name = "lblMiman1"
        Me.lblMiman1.Size = New System.Drawing.Size(32, 24)
        Me.lblMiman1.TabIndex = 1658
        Me.lblMiman1.Text = "未満"
        '
        'lblOver1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblOver1.Appearance = Appearance7
        Me.lblOver1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOver1.Location = New System.Drawing.Point(128, 184)
        Me.lblOver1.Name = "lblOver1"
        Me.lblOver1.Size = New System.Drawing.Size(32, 24)
        Me.lblOver1.TabIndex = 1659
        Me.lblOver1.Text = "超"
        '
        'lblPercent1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPercent1.Appearance = Appearance8
        Me.lblPercent1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPercent1.Location = New System.Drawing.Point(224, 152)
        Me.lblPercent1.Name = "lblPercent1"
        Me.lblPercent1.Size = New System.Drawing.Size(32, 24)
        Me.lblPercent1.TabIndex = 1660
        Me.lblPercent1.Text = "％"
        '
        'lblPercent2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblPercent2.Appearance = Appearance9
        Me.lblPercent2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPercent2.Location = New System.Drawing.Point(224, 184)
        Me.lblPercent2.Name = "lblPercent2"
        Me.lblPercent2.Size = New System.Drawing.Size(32, 24)
        Me.lblPercent2.TabIndex = 1661
        Me.lblPercent2.Text = "％"
        '
        'lblBepyo
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblBepyo.Appearance = Appearance10
        Me.lblBepyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBepyo.Location = New System.Drawing.Point(72, 255)
        Me.lblBepyo.Name = "lblBepyo"
        Me.lblBepyo.Size = New System.Drawing.Size(16, 24)
        Me.lblBepyo.TabIndex = 1662
        Me.lblBepyo.Text = "※"
        '
        'lblFuyoKojo
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblFuyoKojo.Appearance = Appearance11
        Me.lblFuyoKojo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoKojo.Location = New System.Drawing.Point(56, 303)
        Me.lblFuyoKojo.Name = "lblFuyoKojo"
        Me.lblFuyoKojo.Size = New System.Drawing.Size(104, 24)
        Me.lblFuyoKojo.TabIndex = 1663
        Me.lblFuyoKojo.Text = "扶養の控除額　："
        '
        'txtFuyoKojo
        '
        Me.txtFuyoKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoKojo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFuyoKojo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFuyoKojo.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtFuyoKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtFuyoKojo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoKojo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFuyoKojo.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtFuyoKojo.Location = New System.Drawing.Point(176, 303)
        Me.txtFuyoKojo.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtFuyoKojo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoKojo.Name = "txtFuyoKojo"
        Me.txtFuyoKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtFuyoKojo.Size = New System.Drawing.Size(104, 24)
        Me.txtFuyoKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoKojo.TabIndex = 10
        Me.txtFuyoKojo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFuyoKojo.Value = Nothing
        '
        'lblEn1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblEn1.Appearance = Appearance12
        Me.lblEn1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEn1.Location = New System.Drawing.Point(368, 152)
        Me.lblEn1.Name = "lblEn1"
        Me.lblEn1.Size = New System.Drawing.Size(16, 24)
        Me.lblEn1.TabIndex = 1668
        Me.lblEn1.Text = "円"
        '
        'lblEn2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblEn2.Appearance = Appearance13
        Me.lblEn2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEn2.Location = New System.Drawing.Point(368, 184)
        Me.lblEn2.Name = "lblEn2"
        Me.lblEn2.Size = New System.Drawing.Size(16, 24)
        Me.lblEn2.TabIndex = 1669
        Me.lblEn2.Text = "円"
        '
        'lblEn3
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblEn3.Appearance = Appearance14
        Me.lblEn3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEn3.Location = New System.Drawing.Point(288, 303)
        Me.lblEn3.Name = "lblEn3"
        Me.lblEn3.Size = New System.Drawing.Size(16, 24)
        Me.lblEn3.TabIndex = 1670
        Me.lblEn3.Text = "円"
        '
        'lblMiman
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMiman.Appearance = Appearance15
        Me.lblMiman.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMiman.Location = New System.Drawing.Point(96, 255)
        Me.lblMiman.Name = "lblMiman"
        Me.lblMiman.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblMiman.Size = New System.Drawing.Size(64, 24)
        Me.lblMiman.TabIndex = 1671
        '
        'JalnorexLabel2
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.JalnorexLabel2.Appearance = Appearance16
        Me.JalnorexLabel2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel2.Location = New System.Drawing.Point(160, 255)
        Me.JalnorexLabel2.Name = "JalnorexLabel2"
        Me.JalnorexLabel2.Size = New System.Drawing.Size(16, 24)
        Me.JalnorexLabel2.TabIndex = 1671
        Me.JalnorexLabel2.Text = "～"
        '
        'lblOver
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblOver.Appearance = Appearance17
        Me.lblOver.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOver.Location = New System.Drawing.Point(184, 255)
        Me.lblOver.Name = "lblOver"
        Me.lblOver.Size = New System.Drawing.Size(64, 24)
        Me.lblOver.TabIndex = 1671
        '
        'JalnorexLabel4
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.JalnorexLabel4.Appearance = Appearance18
        Me.JalnorexLabel4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel4.Location = New System.Drawing.Point(248, 255)
        Me.JalnorexLabel4.Name = "JalnorexLabel4"
        Me.JalnorexLabel4.Size = New System.Drawing.Size(80, 24)
        Me.JalnorexLabel4.TabIndex = 1671
        Me.JalnorexLabel4.Text = "は別表を参照"
        '
        'lblTekiyoDate
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblTekiyoDate.Appearance = Appearance19
        Me.lblTekiyoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyoDate.Location = New System.Drawing.Point(120, 16)
        Me.lblTekiyoDate.Name = "lblTekiyoDate"
        Me.lblTekiyoDate.Size = New System.Drawing.Size(184, 24)
        Me.lblTekiyoDate.TabIndex = 0
        '
        'lblEn4
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblEn4.Appearance = Appearance20
        Me.lblEn4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEn4.Location = New System.Drawing.Point(368, 216)
        Me.lblEn4.Name = "lblEn4"
        Me.lblEn4.Size = New System.Drawing.Size(16, 24)
        Me.lblEn4.TabIndex = 1677
        Me.lblEn4.Text = "円"
        '
        'lblPercent3
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblPercent3.Appearance = Appearance21
        Me.lblPercent3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPercent3.Location = New System.Drawing.Point(224, 216)
        Me.lblPercent3.Name = "lblPercent3"
        Me.lblPercent3.Size = New System.Drawing.Size(32, 24)
        Me.lblPercent3.TabIndex = 1676
        Me.lblPercent3.Text = "％"
        '
        'lblOver2
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblOver2.Appearance = Appearance22
        Me.lblOver2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOver2.Location = New System.Drawing.Point(128, 216)
        Me.lblOver2.Name = "lblOver2"
        Me.lblOver2.Size = New System.Drawing.Size(32, 24)
        Me.lblOver2.TabIndex = 1675
        Me.lblOver2.Text = "以上"
        '
        'txtKasanZeigakuOver2
        '
        Me.txtKasanZeigakuOver2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuOver2.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKasanZeigakuOver2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKasanZeigakuOver2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKasanZeigakuOver2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKasanZeigakuOver2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuOver2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKasanZeigakuOver2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKasanZeigakuOver2.Location = New System.Drawing.Point(256, 216)
        Me.txtKasanZeigakuOver2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKasanZeigakuOver2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKasanZeigakuOver2.Name = "txtKasanZeigakuOver2"
        Me.txtKasanZeigakuOver2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKasanZeigakuOver2.Size = New System.Drawing.Size(104, 24)
        Me.txtKasanZeigakuOver2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKasanZeigakuOver2.TabIndex = 9
        Me.txtKasanZeigakuOver2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKasanZeigakuOver2.Value = Nothing
        '
        'txtKingakuWariaiOver2
        '
        Me.txtKingakuWariaiOver2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiOver2.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKingakuWariaiOver2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKingakuWariaiOver2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKingakuWariaiOver2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", "")
        Me.txtKingakuWariaiOver2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiOver2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKingakuWariaiOver2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("#0.000", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtKingakuWariaiOver2.Location = New System.Drawing.Point(168, 216)
        Me.txtKingakuWariaiOver2.MaxValue = New Decimal(New Integer() {99999, 0, 0, 196608})
        Me.txtKingakuWariaiOver2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKingakuWariaiOver2.Name = "txtKingakuWariaiOver2"
        Me.txtKingakuWariaiOver2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKingakuWariaiOver2.Size = New System.Drawing.Size(56, 24)
        Me.txtKingakuWariaiOver2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKingakuWariaiOver2.TabIndex = 8
        Me.txtKingakuWariaiOver2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKingakuWariaiOver2.Value = Nothing
        '
        'txtShakaiHokenKojogoOver2
        '
        Me.txtShakaiHokenKojogoOver2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver2.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShakaiHokenKojogoOver2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShakaiHokenKojogoOver2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtShakaiHokenKojogoOver2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtShakaiHokenKojogoOver2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoOver2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShakaiHokenKojogoOver2.Format = CType(New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", ""), GrapeCity.Win.Input.NumberFormat)
        Me.txtShakaiHokenKojogoOver2.Location = New System.Drawing.Point(24, 216)
        Me.txtShakaiHokenKojogoOver2.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenKojogoOver2.Name = "txtShakaiHokenKojogoOver2"
        Me.txtShakaiHokenKojogoOver2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShakaiHokenKojogoOver2.Size = New System.Drawing.Size(104, 24)
        Me.txtShakaiHokenKojogoOver2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenKojogoOver2.TabIndex = 7
        Me.txtShakaiHokenKojogoOver2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShakaiHokenKojogoOver2.Value = Nothing
        '
        'frmNkyZeiritsuOtsuKyuyoInfo
        '
        Me.Controls.Add(Me.lblEn4)
        Me.Controls.Add(Me.lblPercent3)
        Me.Controls.Add(Me.lblOver2)
        Me.Controls.Add(Me.txtKasanZeigakuOver2)
        Me.Controls.Add(Me.txtKingakuWariaiOver2)
        Me.Controls.Add(Me.txtShakaiHokenKojogoOver2)
        Me.Controls.Add(Me.lblTekiyoDate)
        Me.Controls.Add(Me.lblMiman)
        Me.Controls.Add(Me.lblEn3)
        Me.Controls.Add(Me.lblEn2)
        Me.Controls.Add(Me.lblEn1)
        Me.Controls.Add(Me.txtFuyoKojo)
        Me.Controls.Add(Me.lblFuyoKojo)
        Me.Controls.Add(Me.lblPercent2)
        Me.Controls.Add(Me.lblPercent1)
        Me.Controls.Add(Me.lblOver1)
        Me.Controls.Add(Me.lblMiman1)
        Me.Controls.Add(Me.txtKasanZeigakuOver)
        Me.Controls.Add(Me.txtKingakuWariaiOver)
        Me.Controls.Add(Me.txtShakaiHokenKojogoOver)
        Me.Controls.Add(Me.txtKasanZeigakuMiman)
        Me.Controls.Add(Me.txtKingakuWariaiMiman)
        Me.Controls.Add(Me.txtShakaiHokenKojogoMiman)
        Me.Controls.Add(Me.gpbBepyo)
        Me.Controls.Add(Me.lblKasanZeigaku)
        Me.Controls.Add(Me.lblKingakuWariai)
        Me.Controls.Add(Me.lblShakaiHokenKojogo)
        Me.Controls.Add(Me.lblZeiritsuOtsuKyuyoInfo)
        Me.Controls.Add(Me.lblBepyo)
        Me.Controls.Add(Me.JalnorexLabel2)
        Me.Controls.Add(Me.lblOver)
        Me.Controls.Add(Me.JalnorexLabel4)
        Me.Name = "frmNkyZeiritsuOtsuKyuyoInfo"
        Me.Controls.SetChildIndex(Me.JalnorexLabel4, 0)
        Me.Controls.SetChildIndex(Me.lblOver, 0)
        Me.Controls.SetChildIndex(Me.JalnorexLabel2, 0)
        Me.Controls.SetChildIndex(Me.lblBepyo, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblZeiritsuOtsuKyuyoInfo, 0)
        Me.Controls.SetChildIndex(Me.lblShakaiHokenKojogo, 0)
        Me.Controls.SetChildIndex(Me.lblKingakuWariai, 0)
        Me.Controls.SetChildIndex(Me.lblKasanZeigaku, 0)
        Me.Controls.SetChildIndex(Me.gpbBepyo, 0)
        Me.Controls.SetChildIndex(Me.txtShakaiHokenKojogoMiman, 0)
        Me.Controls.SetChildIndex(Me.txtKingakuWariaiMiman, 0)
        Me.Controls.SetChildIndex(Me.txtKasanZeigakuMiman, 0)
        Me.Controls.SetChildIndex(Me.txtShakaiHokenKojogoOver, 0)
        Me.Controls.SetChildIndex(Me.txtKingakuWariaiOver, 0)
        Me.Controls.SetChildIndex(Me.txtKasanZeigakuOver, 0)
        Me.Controls.SetChildIndex(Me.lblMiman1, 0)
        Me.Controls.SetChildIndex(Me.lblOver1, 0)
        Me.Controls.SetChildIndex(Me.lblPercent1, 0)
        Me.Controls.SetChildIndex(Me.lblPercent2, 0)
        Me.Controls.SetChildIndex(Me.lblFuyoKojo, 0)
        Me.Controls.SetChildIndex(Me.txtFuyoKojo, 0)
        Me.Controls.SetChildIndex(Me.lblEn1, 0)
        Me.Controls.SetChildIndex(Me.lblEn2, 0)
        Me.Controls.SetChildIndex(Me.lblEn3, 0)
        Me.Controls.SetChildIndex(Me.lblMiman, 0)
        Me.Controls.SetChildIndex(Me.lblTekiyoDate, 0)
        Me.Controls.SetChildIndex(Me.txtShakaiHokenKojogoOver2, 0)
        Me.Controls.SetChildIndex(Me.txtKingakuWariaiOver2, 0)
        Me.Controls.SetChildIndex(Me.txtKasanZeigakuOver2, 0)
        Me.Controls.SetChildIndex(Me.lblOver2, 0)
        Me.Controls.SetChildIndex(Me.lblPercent3, 0)
        Me.Controls.SetChildIndex(Me.lblEn4, 0)
        CType(Me.gpbBepyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbBepyo.ResumeLayout(False)
        Me.dgdOtsuKyuyoInfo.ResumeLayout(False)
        CType(Me.shtOtsuKyuyoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakaiHokenKojogoMiman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKingakuWariaiMiman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKasanZeigakuMiman, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKasanZeigakuOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKingakuWariaiOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakaiHokenKojogoOver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoKojo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKasanZeigakuOver2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKingakuWariaiOver2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShakaiHokenKojogoOver2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblZeiritsuOtsuKyuyoInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShakaiHokenKojogo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKingakuWariai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKasanZeigaku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblPercent1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblPercent2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblFuyoKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtFuyoKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents dgdOtsuKyuyoInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents shtOtsuKyuyoInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents txtShakaiHokenKojogoMiman As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKingakuWariaiMiman As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKasanZeigakuMiman As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKasanZeigakuOver As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKingakuWariaiOver As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShakaiHokenKojogoOver As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbBepyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblEn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblEn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblEn3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBepyo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMiman1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblOver1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMiman As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblOver As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblEn4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblPercent3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblOver2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKasanZeigakuOver2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKingakuWariaiOver2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShakaiHokenKojogoOver2 As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblTekiyoDate As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

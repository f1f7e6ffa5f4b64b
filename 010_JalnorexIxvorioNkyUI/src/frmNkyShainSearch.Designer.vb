Partial Class frmNkyShainSearch
    Inherits frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dgdShainInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtShainInfo As Framework.UI.JalnorexSheetEx
    Friend WithEvents btnCancel As Framework.UI.JalnorexButton
    Friend WithEvents btnOK As Framework.UI.JalnorexButton
    Friend WithEvents gpbSiborikomi As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtBukaCodeGuideFrom As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtBukaCodeTo As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblBukaCode2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtBukaCodeFrom As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblBukaCode1 As Framework.UI.JalnorexLabel
    Friend WithEvents btnSearch As Framework.UI.JalnorexButton
    Friend WithEvents txtBukaCodeGuideTo As Framework.UI.JalnorexTextEditor
    Friend WithEvents gpbAkasatana As Framework.UI.JalnorexGroupBox
    Friend WithEvents optAkasatana11 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana10 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana09 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana08 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana07 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana06 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana05 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana04 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana03 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana02 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana01 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optAkasatana00 As Framework.UI.JalnorexRadioButton
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents lblMisakuseiKbn As Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Framework.UI.JalnorexLine

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainSearch))
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.dgdShainInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShainInfo = New Framework.UI.JalnorexSheetEx()
        Me.btnCancel = New Framework.UI.JalnorexButton()
        Me.btnOK = New Framework.UI.JalnorexButton()
        Me.gpbSiborikomi = New Framework.UI.JalnorexGroupBox()
        Me.txtBukaCodeGuideFrom = New Framework.UI.JalnorexTextEditor()
        Me.txtBukaCodeTo = New Framework.UI.JalnorexTextEditor()
        Me.lblBukaCode2 = New Framework.UI.JalnorexLabel()
        Me.txtBukaCodeFrom = New Framework.UI.JalnorexTextEditor()
        Me.lblBukaCode1 = New Framework.UI.JalnorexLabel()
        Me.btnSearch = New Framework.UI.JalnorexButton()
        Me.txtBukaCodeGuideTo = New Framework.UI.JalnorexTextEditor()
        Me.gpbAkasatana = New Framework.UI.JalnorexGroupBox()
        Me.optAkasatana11 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana10 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana09 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana08 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana07 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana06 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana05 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana04 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana03 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana02 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana01 = New Framework.UI.JalnorexRadioButton()
        Me.optAkasatana00 = New Framework.UI.JalnorexRadioButton()
        Me.linRight = New Framework.UI.JalnorexLine()
        Me.linLeft = New Framework.UI.JalnorexLine()
        Me.linTop = New Framework.UI.JalnorexLine()
        Me.linBottom = New Framework.UI.JalnorexLine()
        Me.lblMisakuseiKbn = New Framework.UI.JalnorexLabel()
        Me.dgdShainInfo.SuspendLayout()
        CType(Me.shtShainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSiborikomi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSiborikomi.SuspendLayout()
        CType(Me.txtBukaCodeGuideFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaCodeGuideTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbAkasatana, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbAkasatana.SuspendLayout()
        Me.SuspendLayout()
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        Me.uclBaseHeader.Size = New System.Drawing.Size(640, 36)
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'dgdShainInfo
        '
        Me.dgdShainInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShainInfo.Controls.Add(Me.shtShainInfo)
        Me.dgdShainInfo.KeepHighlighted = False
        Me.dgdShainInfo.Location = New System.Drawing.Point(8, 84)
        Me.dgdShainInfo.Name = "dgdShainInfo"
        Me.dgdShainInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShainInfo.ShowTabs = False
        Me.dgdShainInfo.Size = New System.Drawing.Size(329, 380)
        Me.dgdShainInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShainInfo.TabIndex = 22
        '
        'shtShainInfo
        '
        Me.shtShainInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShainInfo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtShainInfo.Data = CType(resources.GetObject("shtShainInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShainInfo.HelpKind = CType(1, Framework.Data.FwkConst.SheetHelpKind)
        Me.shtShainInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShainInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShainInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtShainInfo.Name = "shtShainInfo"
        Me.shtShainInfo.Size = New System.Drawing.Size(312, 380)
        Me.shtShainInfo.TabIndex = 1
        Me.shtShainInfo.TabStop = False
        Me.shtShainInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'btnCancel
        '
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(252, 468)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(68, 25)
        Me.btnCancel.TabIndex = 19
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnOK
        '
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(180, 468)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(68, 25)
        Me.btnOK.TabIndex = 18
        Me.btnOK.Text = "OK"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbSiborikomi
        '
        Me.gpbSiborikomi.Controls.Add(Me.txtBukaCodeGuideFrom)
        Me.gpbSiborikomi.Controls.Add(Me.txtBukaCodeTo)
        Me.gpbSiborikomi.Controls.Add(Me.lblBukaCode2)
        Me.gpbSiborikomi.Controls.Add(Me.txtBukaCodeFrom)
        Me.gpbSiborikomi.Controls.Add(Me.lblBukaCode1)
        Me.gpbSiborikomi.Controls.Add(Me.btnSearch)
        Me.gpbSiborikomi.Controls.Add(Me.txtBukaCodeGuideTo)
        Me.gpbSiborikomi.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSiborikomi.HeaderAppearance = Appearance1
        Me.gpbSiborikomi.Location = New System.Drawing.Point(4, 4)
        Me.gpbSiborikomi.Name = "gpbSiborikomi"
        Me.gpbSiborikomi.Size = New System.Drawing.Size(328, 43)
        Me.gpbSiborikomi.TabIndex = 20
        Me.gpbSiborikomi.Text = "絞込検索"
        '
        'txtBukaCodeGuideFrom
        '
        Me.txtBukaCodeGuideFrom.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txtBukaCodeGuideFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaCodeGuideFrom.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCodeGuideFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBukaCodeGuideFrom.Format = "Aa9"
        Me.txtBukaCodeGuideFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBukaCodeGuideFrom.Location = New System.Drawing.Point(72, 16)
        Me.txtBukaCodeGuideFrom.MaxLength = 3
        Me.txtBukaCodeGuideFrom.Name = "txtBukaCodeGuideFrom"
        Me.txtBukaCodeGuideFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})
        Me.txtBukaCodeGuideFrom.Size = New System.Drawing.Size(29, 20)
        Me.txtBukaCodeGuideFrom.TabIndex = 1
        Me.txtBukaCodeGuideFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'txtBukaCodeTo
        '
        Me.txtBukaCodeTo.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtBukaCodeTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaCodeTo.DisabledBackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtBukaCodeTo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBukaCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBukaCodeTo.Location = New System.Drawing.Point(204, 16)
        Me.txtBukaCodeTo.MaxLength = 20
        Me.txtBukaCodeTo.Name = "txtBukaCodeTo"
        Me.txtBukaCodeTo.ReadOnly = True
        Me.txtBukaCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})
        Me.txtBukaCodeTo.Size = New System.Drawing.Size(60, 20)
        Me.txtBukaCodeTo.TabIndex = 4
        Me.txtBukaCodeTo.TabStop = False
        Me.txtBukaCodeTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'lblBukaCode2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblBukaCode2.Appearance = Appearance2
        Me.lblBukaCode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaCode2.Location = New System.Drawing.Point(160, 18)
        Me.lblBukaCode2.Name = "lblBukaCode2"
        Me.lblBukaCode2.Size = New System.Drawing.Size(16, 15)
        Me.lblBukaCode2.TabIndex = 1699
        Me.lblBukaCode2.Text = "～"
        '
        'txtBukaCodeFrom
        '
        Me.txtBukaCodeFrom.BackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtBukaCodeFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaCodeFrom.DisabledBackColor = System.Drawing.Color.FromArgb(220, 210, 255)
        Me.txtBukaCodeFrom.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBukaCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBukaCodeFrom.Location = New System.Drawing.Point(100, 16)
        Me.txtBukaCodeFrom.MaxLength = 20
        Me.txtBukaCodeFrom.Name = "txtBukaCodeFrom"
        Me.txtBukaCodeFrom.ReadOnly = True
        Me.txtBukaCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})
        Me.txtBukaCodeFrom.Size = New System.Drawing.Size(60, 20)
        Me.txtBukaCodeFrom.TabIndex = 2
        Me.txtBukaCodeFrom.TabStop = False
        Me.txtBukaCodeFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'lblBukaCode1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblBukaCode1.Appearance = Appearance3
        Me.lblBukaCode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaCode1.Location = New System.Drawing.Point(4, 18)
        Me.lblBukaCode1.Name = "lblBukaCode1"
        Me.lblBukaCode1.Size = New System.Drawing.Size(72, 15)
        Me.lblBukaCode1.TabIndex = 1696
        Me.lblBukaCode1.Text = "部課コード"
        '
        'btnSearch
        '
        Me.btnSearch.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSearch.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSearch.Location = New System.Drawing.Point(268, 14)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(56, 25)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "検索"
        Me.btnSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtBukaCodeGuideTo
        '
        Me.txtBukaCodeGuideTo.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txtBukaCodeGuideTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaCodeGuideTo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCodeGuideTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBukaCodeGuideTo.Format = "Aa9"
        Me.txtBukaCodeGuideTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBukaCodeGuideTo.Location = New System.Drawing.Point(176, 16)
        Me.txtBukaCodeGuideTo.MaxLength = 3
        Me.txtBukaCodeGuideTo.Name = "txtBukaCodeGuideTo"
        Me.txtBukaCodeGuideTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextCell, GrapeCity.Win.Input.KeyActions.PreviousCell})
        Me.txtBukaCodeGuideTo.Size = New System.Drawing.Size(29, 20)
        Me.txtBukaCodeGuideTo.TabIndex = 3
        Me.txtBukaCodeGuideTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        '
        'gpbAkasatana
        '
        Me.gpbAkasatana.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana11)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana10)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana09)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana08)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana07)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana06)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana05)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana04)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana03)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana02)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana01)
        Me.gpbAkasatana.Controls.Add(Me.optAkasatana00)
        Me.gpbAkasatana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbAkasatana.HeaderAppearance = Appearance4
        Me.gpbAkasatana.Location = New System.Drawing.Point(-4, 56)
        Me.gpbAkasatana.Name = "gpbAkasatana"
        Me.gpbAkasatana.Size = New System.Drawing.Size(448, 29)
        Me.gpbAkasatana.TabIndex = 21
        '
        'optAkasatana11
        '
        Me.optAkasatana11.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana11.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana11.Location = New System.Drawing.Point(291, 6)
        Me.optAkasatana11.Name = "optAkasatana11"
        Me.optAkasatana11.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana11.TabIndex = 17
        Me.optAkasatana11.TabStop = True
        Me.optAkasatana11.Text = "他"
        Me.optAkasatana11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana11.UseVisualStyleBackColor = False
        '
        'optAkasatana10
        '
        Me.optAkasatana10.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana10.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana10.Location = New System.Drawing.Point(268, 6)
        Me.optAkasatana10.Name = "optAkasatana10"
        Me.optAkasatana10.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana10.TabIndex = 16
        Me.optAkasatana10.TabStop = True
        Me.optAkasatana10.Text = "わ"
        Me.optAkasatana10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana10.UseVisualStyleBackColor = False
        '
        'optAkasatana09
        '
        Me.optAkasatana09.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana09.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana09.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana09.Location = New System.Drawing.Point(245, 6)
        Me.optAkasatana09.Name = "optAkasatana09"
        Me.optAkasatana09.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana09.TabIndex = 15
        Me.optAkasatana09.TabStop = True
        Me.optAkasatana09.Text = "ら"
        Me.optAkasatana09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana09.UseVisualStyleBackColor = False
        '
        'optAkasatana08
        '
        Me.optAkasatana08.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana08.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana08.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana08.Location = New System.Drawing.Point(222, 6)
        Me.optAkasatana08.Name = "optAkasatana08"
        Me.optAkasatana08.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana08.TabIndex = 14
        Me.optAkasatana08.TabStop = True
        Me.optAkasatana08.Text = "や"
        Me.optAkasatana08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana08.UseVisualStyleBackColor = False
        '
        'optAkasatana07
        '
        Me.optAkasatana07.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana07.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana07.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana07.Location = New System.Drawing.Point(199, 6)
        Me.optAkasatana07.Name = "optAkasatana07"
        Me.optAkasatana07.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana07.TabIndex = 13
        Me.optAkasatana07.TabStop = True
        Me.optAkasatana07.Text = "ま"
        Me.optAkasatana07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana07.UseVisualStyleBackColor = False
        '
        'optAkasatana06
        '
        Me.optAkasatana06.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana06.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana06.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana06.Location = New System.Drawing.Point(176, 6)
        Me.optAkasatana06.Name = "optAkasatana06"
        Me.optAkasatana06.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana06.TabIndex = 12
        Me.optAkasatana06.TabStop = True
        Me.optAkasatana06.Text = "は"
        Me.optAkasatana06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana06.UseVisualStyleBackColor = False
        '
        'optAkasatana05
        '
        Me.optAkasatana05.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana05.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana05.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana05.Location = New System.Drawing.Point(153, 6)
        Me.optAkasatana05.Name = "optAkasatana05"
        Me.optAkasatana05.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana05.TabIndex = 11
        Me.optAkasatana05.TabStop = True
        Me.optAkasatana05.Text = "な"
        Me.optAkasatana05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana05.UseVisualStyleBackColor = False
        '
        'optAkasatana04
        '
        Me.optAkasatana04.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana04.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana04.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana04.Location = New System.Drawing.Point(130, 6)
        Me.optAkasatana04.Name = "optAkasatana04"
        Me.optAkasatana04.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana04.TabIndex = 10
        Me.optAkasatana04.TabStop = True
        Me.optAkasatana04.Text = "た"
        Me.optAkasatana04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana04.UseVisualStyleBackColor = False
        '
        'optAkasatana03
        '
        Me.optAkasatana03.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana03.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana03.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana03.Location = New System.Drawing.Point(107, 6)
        Me.optAkasatana03.Name = "optAkasatana03"
        Me.optAkasatana03.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana03.TabIndex = 9
        Me.optAkasatana03.TabStop = True
        Me.optAkasatana03.Text = "さ"
        Me.optAkasatana03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana03.UseVisualStyleBackColor = False
        '
        'optAkasatana02
        '
        Me.optAkasatana02.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana02.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana02.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana02.Location = New System.Drawing.Point(84, 6)
        Me.optAkasatana02.Name = "optAkasatana02"
        Me.optAkasatana02.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana02.TabIndex = 8
        Me.optAkasatana02.TabStop = True
        Me.optAkasatana02.Text = "か"
        Me.optAkasatana02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana02.UseVisualStyleBackColor = False
        '
        'optAkasatana01
        '
        Me.optAkasatana01.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana01.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana01.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana01.Location = New System.Drawing.Point(61, 6)
        Me.optAkasatana01.Name = "optAkasatana01"
        Me.optAkasatana01.Size = New System.Drawing.Size(24, 22)
        Me.optAkasatana01.TabIndex = 7
        Me.optAkasatana01.TabStop = True
        Me.optAkasatana01.Text = "あ"
        Me.optAkasatana01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana01.UseVisualStyleBackColor = False
        '
        'optAkasatana00
        '
        Me.optAkasatana00.Appearance = System.Windows.Forms.Appearance.Button
        Me.optAkasatana00.BackColor = System.Drawing.Color.FromArgb(216, 230, 245)
        Me.optAkasatana00.Checked = True
        Me.optAkasatana00.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.optAkasatana00.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optAkasatana00.Location = New System.Drawing.Point(12, 6)
        Me.optAkasatana00.Name = "optAkasatana00"
        Me.optAkasatana00.Size = New System.Drawing.Size(50, 22)
        Me.optAkasatana00.TabIndex = 6
        Me.optAkasatana00.TabStop = True
        Me.optAkasatana00.Text = "すべて"
        Me.optAkasatana00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optAkasatana00.UseVisualStyleBackColor = False
        '
        'linRight
        '
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(319, 84)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 380)
        Me.linRight.TabIndex = 24
        Me.linRight.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(8, 84)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 380)
        Me.linLeft.TabIndex = 25
        Me.linLeft.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(8, 84)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(312, 1)
        Me.linTop.TabIndex = 26
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(8, 463)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(312, 1)
        Me.linBottom.TabIndex = 27
        Me.linBottom.TabStop = False
        '
        'lblMisakuseiKbn
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMisakuseiKbn.Appearance = Appearance5
        Me.lblMisakuseiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMisakuseiKbn.Location = New System.Drawing.Point(8, 468)
        Me.lblMisakuseiKbn.Name = "lblMisakuseiKbn"
        Me.lblMisakuseiKbn.Size = New System.Drawing.Size(165, 24)
        Me.lblMisakuseiKbn.TabIndex = 1724
        Me.lblMisakuseiKbn.Text = "＊…明細が未作成の社員"
        '
        'frmNkyShainSearch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(344, 498)
        Me.Controls.Add(Me.lblMisakuseiKbn)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.dgdShainInfo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gpbSiborikomi)
        Me.Controls.Add(Me.gpbAkasatana)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyShainSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "社員検索"
        Me.Controls.SetChildIndex(Me.gpbAkasatana, 0)
        Me.Controls.SetChildIndex(Me.gpbSiborikomi, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.dgdShainInfo, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMisakuseiKbn, 0)
        Me.dgdShainInfo.ResumeLayout(False)
        CType(Me.shtShainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSiborikomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSiborikomi.ResumeLayout(False)
        CType(Me.txtBukaCodeGuideFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaCodeGuideTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbAkasatana, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbAkasatana.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class

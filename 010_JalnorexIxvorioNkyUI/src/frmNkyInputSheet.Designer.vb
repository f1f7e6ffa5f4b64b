Partial Class frmNkyInputSheet
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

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

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyInputSheet))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSelectCondition = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboShainCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboShainCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboBukaCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboBukaCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboJigyoshoCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboJigyoshoCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblNami3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNami2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNami1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnMeisaiHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnSheetSakusei = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJigyoshoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblShikyuGetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.optMonth12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optMonth13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblAmanoImport = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSelectCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSelectCondition.SuspendLayout()
        CType(Me.cboShainCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShainCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBukaCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBukaCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJigyoshoCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboJigyoshoCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdInfo.SuspendLayout()
        CType(Me.shtInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F5KeyText = "全件クリア"
        Me.uclBaseFunction.F6KeyText = "ｼｰﾄ作成"
        Me.uclBaseFunction.F7KeyText = "ｼｰﾄ取込"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.Location = New System.Drawing.Point(910, 592)
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.GetGuideFromDB = False
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 578)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 58)
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(136, 68)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(104, 24)
        Me.cboKoyouKbn.TabIndex = 13
        Me.cboKoyouKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKoyouKbn.Value = ""
        '
        'lblKoyouKbn
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance1
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(28, 67)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(92, 24)
        Me.lblKoyouKbn.TabIndex = 1716
        Me.lblKoyouKbn.Text = "雇用区分："
        '
        'gpbSelectCondition
        '
        Me.gpbSelectCondition.Controls.Add(Me.cboShainCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboShainCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.cboBukaCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboBukaCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.cboJigyoshoCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboJigyoshoCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami3)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami2)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami1)
        Me.gpbSelectCondition.Controls.Add(Me.btnMeisaiHyoji)
        Me.gpbSelectCondition.Controls.Add(Me.btnSheetSakusei)
        Me.gpbSelectCondition.Controls.Add(Me.lblShainCode)
        Me.gpbSelectCondition.Controls.Add(Me.lblBukaCode)
        Me.gpbSelectCondition.Controls.Add(Me.lblJigyoshoCode)
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSelectCondition.HeaderAppearance = Appearance2
        Me.gpbSelectCondition.Location = New System.Drawing.Point(24, 96)
        Me.gpbSelectCondition.Name = "gpbSelectCondition"
        Me.gpbSelectCondition.Size = New System.Drawing.Size(968, 104)
        Me.gpbSelectCondition.TabIndex = 14
        Me.gpbSelectCondition.Text = "絞込検索"
        '
        'cboShainCodeTo
        '
        Me.cboShainCodeTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShainCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 6}", "", "")
        Me.cboShainCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShainCodeTo.Location = New System.Drawing.Point(360, 72)
        Me.cboShainCodeTo.MenuCenterEnabled = True
        Me.cboShainCodeTo.MenuLeftEnabled = True
        Me.cboShainCodeTo.MenuRightEnabled = True
        Me.cboShainCodeTo.Name = "cboShainCodeTo"
        Me.cboShainCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboShainCodeTo.TabIndex = 6
        Me.cboShainCodeTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShainCodeTo.Value = ""
        '
        'cboShainCodeFrom
        '
        Me.cboShainCodeFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShainCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 6}", "", "")
        Me.cboShainCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboShainCodeFrom.Location = New System.Drawing.Point(192, 72)
        Me.cboShainCodeFrom.MenuCenterEnabled = True
        Me.cboShainCodeFrom.MenuLeftEnabled = True
        Me.cboShainCodeFrom.MenuRightEnabled = True
        Me.cboShainCodeFrom.Name = "cboShainCodeFrom"
        Me.cboShainCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboShainCodeFrom.TabIndex = 5
        Me.cboShainCodeFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShainCodeFrom.Value = ""
        '
        'cboBukaCodeTo
        '
        Me.cboBukaCodeTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboBukaCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBukaCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 3}", "", "")
        Me.cboBukaCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboBukaCodeTo.Location = New System.Drawing.Point(360, 44)
        Me.cboBukaCodeTo.MenuCenterEnabled = True
        Me.cboBukaCodeTo.MenuLeftEnabled = True
        Me.cboBukaCodeTo.MenuRightEnabled = True
        Me.cboBukaCodeTo.Name = "cboBukaCodeTo"
        Me.cboBukaCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboBukaCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboBukaCodeTo.TabIndex = 4
        Me.cboBukaCodeTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboBukaCodeTo.Value = ""
        '
        'cboBukaCodeFrom
        '
        Me.cboBukaCodeFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboBukaCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboBukaCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\W{0, 3}", "", "")
        Me.cboBukaCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboBukaCodeFrom.Location = New System.Drawing.Point(192, 44)
        Me.cboBukaCodeFrom.MenuCenterEnabled = True
        Me.cboBukaCodeFrom.MenuLeftEnabled = True
        Me.cboBukaCodeFrom.MenuRightEnabled = True
        Me.cboBukaCodeFrom.Name = "cboBukaCodeFrom"
        Me.cboBukaCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboBukaCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboBukaCodeFrom.TabIndex = 3
        Me.cboBukaCodeFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboBukaCodeFrom.Value = ""
        '
        'cboJigyoshoCodeTo
        '
        Me.cboJigyoshoCodeTo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboJigyoshoCodeTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboJigyoshoCodeTo.Format = New GrapeCity.Win.Input.MaskFormat("\D{0, 3}", "", "")
        Me.cboJigyoshoCodeTo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboJigyoshoCodeTo.Location = New System.Drawing.Point(360, 16)
        Me.cboJigyoshoCodeTo.MenuCenterEnabled = True
        Me.cboJigyoshoCodeTo.MenuLeftEnabled = True
        Me.cboJigyoshoCodeTo.MenuRightEnabled = True
        Me.cboJigyoshoCodeTo.Name = "cboJigyoshoCodeTo"
        Me.cboJigyoshoCodeTo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboJigyoshoCodeTo.Size = New System.Drawing.Size(128, 24)
        Me.cboJigyoshoCodeTo.TabIndex = 2
        Me.cboJigyoshoCodeTo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboJigyoshoCodeTo.Value = ""
        '
        'cboJigyoshoCodeFrom
        '
        Me.cboJigyoshoCodeFrom.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboJigyoshoCodeFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboJigyoshoCodeFrom.Format = New GrapeCity.Win.Input.MaskFormat("\D{0, 3}", "", "")
        Me.cboJigyoshoCodeFrom.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboJigyoshoCodeFrom.Location = New System.Drawing.Point(192, 16)
        Me.cboJigyoshoCodeFrom.MenuCenterEnabled = True
        Me.cboJigyoshoCodeFrom.MenuLeftEnabled = True
        Me.cboJigyoshoCodeFrom.MenuRightEnabled = True
        Me.cboJigyoshoCodeFrom.Name = "cboJigyoshoCodeFrom"
        Me.cboJigyoshoCodeFrom.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboJigyoshoCodeFrom.Size = New System.Drawing.Size(128, 24)
        Me.cboJigyoshoCodeFrom.TabIndex = 1
        Me.cboJigyoshoCodeFrom.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboJigyoshoCodeFrom.Value = ""
        '
        'lblNami3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblNami3.Appearance = Appearance3
        Me.lblNami3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami3.Location = New System.Drawing.Point(328, 72)
        Me.lblNami3.Name = "lblNami3"
        Me.lblNami3.Size = New System.Drawing.Size(20, 24)
        Me.lblNami3.TabIndex = 1736
        Me.lblNami3.Text = "～"
        '
        'lblNami2
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblNami2.Appearance = Appearance4
        Me.lblNami2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami2.Location = New System.Drawing.Point(328, 44)
        Me.lblNami2.Name = "lblNami2"
        Me.lblNami2.Size = New System.Drawing.Size(20, 24)
        Me.lblNami2.TabIndex = 1735
        Me.lblNami2.Text = "～"
        '
        'lblNami1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblNami1.Appearance = Appearance5
        Me.lblNami1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami1.Location = New System.Drawing.Point(328, 16)
        Me.lblNami1.Name = "lblNami1"
        Me.lblNami1.Size = New System.Drawing.Size(20, 24)
        Me.lblNami1.TabIndex = 1734
        Me.lblNami1.Text = "～"
        '
        'btnMeisaiHyoji
        '
        Me.btnMeisaiHyoji.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMeisaiHyoji.Location = New System.Drawing.Point(704, 64)
        Me.btnMeisaiHyoji.Name = "btnMeisaiHyoji"
        Me.btnMeisaiHyoji.Size = New System.Drawing.Size(88, 32)
        Me.btnMeisaiHyoji.TabIndex = 7
        Me.btnMeisaiHyoji.Text = "明細表示"
        Me.btnMeisaiHyoji.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'btnSheetSakusei
        '
        Me.btnSheetSakusei.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSheetSakusei.Location = New System.Drawing.Point(816, 64)
        Me.btnSheetSakusei.Name = "btnSheetSakusei"
        Me.btnSheetSakusei.Size = New System.Drawing.Size(88, 32)
        Me.btnSheetSakusei.TabIndex = 8
        Me.btnSheetSakusei.Text = "シート作成"
        Me.btnSheetSakusei.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        '
        'lblShainCode
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance6
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(72, 72)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(112, 24)
        Me.lblShainCode.TabIndex = 1727
        Me.lblShainCode.Text = "社員コード："
        '
        'lblBukaCode
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblBukaCode.Appearance = Appearance7
        Me.lblBukaCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaCode.JustifyFull = True
        Me.lblBukaCode.Location = New System.Drawing.Point(72, 44)
        Me.lblBukaCode.Name = "lblBukaCode"
        Me.lblBukaCode.Size = New System.Drawing.Size(112, 24)
        Me.lblBukaCode.TabIndex = 1720
        Me.lblBukaCode.Text = "部課コード："
        '
        'lblJigyoshoCode
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblJigyoshoCode.Appearance = Appearance8
        Me.lblJigyoshoCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoshoCode.JustifyFull = True
        Me.lblJigyoshoCode.Location = New System.Drawing.Point(72, 16)
        Me.lblJigyoshoCode.Name = "lblJigyoshoCode"
        Me.lblJigyoshoCode.Size = New System.Drawing.Size(112, 24)
        Me.lblJigyoshoCode.TabIndex = 1716
        Me.lblJigyoshoCode.Text = "事業所コード："
        '
        'dgdInfo
        '
        Me.dgdInfo.AllowTabsResize = False
        Me.dgdInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgdInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdInfo.Controls.Add(Me.shtInfo)
        Me.dgdInfo.KeepHighlighted = False
        Me.dgdInfo.Location = New System.Drawing.Point(24, 208)
        Me.dgdInfo.Name = "dgdInfo"
        Me.dgdInfo.ShowTabs = False
        Me.dgdInfo.Size = New System.Drawing.Size(968, 357)
        Me.dgdInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdInfo.TabIndex = 15
        '
        'shtInfo
        '
        Me.shtInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtInfo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtInfo.Data = CType(resources.GetObject("shtInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtInfo.HelpKind = CType(1, Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind)
        Me.shtInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtInfo.Name = "shtInfo"
        Me.shtInfo.Size = New System.Drawing.Size(951, 340)
        Me.shtInfo.TabIndex = 15
        Me.shtInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblShikyuGetsu
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblShikyuGetsu.Appearance = Appearance9
        Me.lblShikyuGetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuGetsu.Location = New System.Drawing.Point(26, 40)
        Me.lblShikyuGetsu.Name = "lblShikyuGetsu"
        Me.lblShikyuGetsu.Size = New System.Drawing.Size(104, 24)
        Me.lblShikyuGetsu.TabIndex = 1749
        Me.lblShikyuGetsu.Text = "支給月指定："
        '
        'linTop
        '
        Me.linTop.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linTop.LineType = CType(1, Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes)
        Me.linTop.Location = New System.Drawing.Point(24, 208)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(951, 1)
        Me.linTop.TabIndex = 1750
        Me.linTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = CType(1, Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes)
        Me.linBottom.Location = New System.Drawing.Point(24, 547)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(951, 1)
        Me.linBottom.TabIndex = 1751
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = CType(2, Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes)
        Me.linLeft.Location = New System.Drawing.Point(24, 208)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 340)
        Me.linLeft.TabIndex = 1752
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = CType(2, Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes)
        Me.linRight.Location = New System.Drawing.Point(974, 208)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 340)
        Me.linRight.TabIndex = 1753
        Me.linRight.TabStop = False
        '
        'optMonth12
        '
        Me.optMonth12.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth12.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth12.Location = New System.Drawing.Point(862, 40)
        Me.optMonth12.Name = "optMonth12"
        Me.optMonth12.Size = New System.Drawing.Size(65, 24)
        Me.optMonth12.TabIndex = 12
        Me.optMonth12.Text = "12月"
        Me.optMonth12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth12.UseVisualStyleBackColor = False
        '
        'optMonth11
        '
        Me.optMonth11.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth11.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth11.Location = New System.Drawing.Point(796, 40)
        Me.optMonth11.Name = "optMonth11"
        Me.optMonth11.Size = New System.Drawing.Size(65, 24)
        Me.optMonth11.TabIndex = 11
        Me.optMonth11.Text = "11月"
        Me.optMonth11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth11.UseVisualStyleBackColor = False
        '
        'optMonth10
        '
        Me.optMonth10.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth10.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth10.Location = New System.Drawing.Point(730, 40)
        Me.optMonth10.Name = "optMonth10"
        Me.optMonth10.Size = New System.Drawing.Size(65, 24)
        Me.optMonth10.TabIndex = 10
        Me.optMonth10.Text = "10月"
        Me.optMonth10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth10.UseVisualStyleBackColor = False
        '
        'optMonth9
        '
        Me.optMonth9.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth9.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth9.Location = New System.Drawing.Point(664, 40)
        Me.optMonth9.Name = "optMonth9"
        Me.optMonth9.Size = New System.Drawing.Size(65, 24)
        Me.optMonth9.TabIndex = 9
        Me.optMonth9.Text = "9月"
        Me.optMonth9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth9.UseVisualStyleBackColor = False
        '
        'optMonth8
        '
        Me.optMonth8.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth8.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth8.Location = New System.Drawing.Point(598, 40)
        Me.optMonth8.Name = "optMonth8"
        Me.optMonth8.Size = New System.Drawing.Size(65, 24)
        Me.optMonth8.TabIndex = 8
        Me.optMonth8.Text = "8月"
        Me.optMonth8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth8.UseVisualStyleBackColor = False
        '
        'optMonth7
        '
        Me.optMonth7.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth7.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth7.Location = New System.Drawing.Point(532, 40)
        Me.optMonth7.Name = "optMonth7"
        Me.optMonth7.Size = New System.Drawing.Size(65, 24)
        Me.optMonth7.TabIndex = 7
        Me.optMonth7.Text = "7月"
        Me.optMonth7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth7.UseVisualStyleBackColor = False
        '
        'optMonth6
        '
        Me.optMonth6.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth6.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth6.Location = New System.Drawing.Point(466, 40)
        Me.optMonth6.Name = "optMonth6"
        Me.optMonth6.Size = New System.Drawing.Size(65, 24)
        Me.optMonth6.TabIndex = 6
        Me.optMonth6.Text = "6月"
        Me.optMonth6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth6.UseVisualStyleBackColor = False
        '
        'optMonth5
        '
        Me.optMonth5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth5.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth5.Location = New System.Drawing.Point(400, 40)
        Me.optMonth5.Name = "optMonth5"
        Me.optMonth5.Size = New System.Drawing.Size(65, 24)
        Me.optMonth5.TabIndex = 5
        Me.optMonth5.Text = "5月"
        Me.optMonth5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth5.UseVisualStyleBackColor = False
        '
        'optMonth4
        '
        Me.optMonth4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth4.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth4.Location = New System.Drawing.Point(334, 40)
        Me.optMonth4.Name = "optMonth4"
        Me.optMonth4.Size = New System.Drawing.Size(65, 24)
        Me.optMonth4.TabIndex = 4
        Me.optMonth4.Text = "4月"
        Me.optMonth4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth4.UseVisualStyleBackColor = False
        '
        'optMonth3
        '
        Me.optMonth3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth3.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth3.Location = New System.Drawing.Point(268, 40)
        Me.optMonth3.Name = "optMonth3"
        Me.optMonth3.Size = New System.Drawing.Size(65, 24)
        Me.optMonth3.TabIndex = 3
        Me.optMonth3.Text = "3月"
        Me.optMonth3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth3.UseVisualStyleBackColor = False
        '
        'optMonth2
        '
        Me.optMonth2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth2.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth2.Location = New System.Drawing.Point(202, 40)
        Me.optMonth2.Name = "optMonth2"
        Me.optMonth2.Size = New System.Drawing.Size(65, 24)
        Me.optMonth2.TabIndex = 2
        Me.optMonth2.Text = "2月"
        Me.optMonth2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth2.UseVisualStyleBackColor = False
        '
        'optMonth1
        '
        Me.optMonth1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth1.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth1.Location = New System.Drawing.Point(136, 40)
        Me.optMonth1.Name = "optMonth1"
        Me.optMonth1.Size = New System.Drawing.Size(65, 24)
        Me.optMonth1.TabIndex = 1
        Me.optMonth1.Text = "1月"
        Me.optMonth1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optMonth1.UseVisualStyleBackColor = False
        '
        'optMonth13
        '
        Me.optMonth13.Appearance = System.Windows.Forms.Appearance.Button
        Me.optMonth13.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optMonth13.Checked = True
        Me.optMonth13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optMonth13.Location = New System.Drawing.Point(928, 40)
        Me.optMonth13.Name = "optMonth13"
        Me.optMonth13.Size = New System.Drawing.Size(65, 24)
        Me.optMonth13.TabIndex = 1754
        Me.optMonth13.TabStop = True
        Me.optMonth13.Text = "13月"
        Me.optMonth13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.optMonth13.UseVisualStyleBackColor = False
        Me.optMonth13.Visible = False
        '
        'lblAmanoImport
        '
        Me.lblAmanoImport.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblAmanoImport.Location = New System.Drawing.Point(24, 100)
        Me.lblAmanoImport.Name = "lblAmanoImport"
        Me.lblAmanoImport.Size = New System.Drawing.Size(984, 104)
        Me.lblAmanoImport.TabIndex = 1755
        Me.lblAmanoImport.Text = resources.GetString("lblAmanoImport.Text")
        Me.lblAmanoImport.Visible = False
        '
        'frmNkyInputSheet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblAmanoImport)
        Me.Controls.Add(Me.optMonth13)
        Me.Controls.Add(Me.optMonth12)
        Me.Controls.Add(Me.optMonth11)
        Me.Controls.Add(Me.optMonth10)
        Me.Controls.Add(Me.optMonth9)
        Me.Controls.Add(Me.optMonth8)
        Me.Controls.Add(Me.optMonth7)
        Me.Controls.Add(Me.optMonth6)
        Me.Controls.Add(Me.optMonth5)
        Me.Controls.Add(Me.optMonth4)
        Me.Controls.Add(Me.optMonth3)
        Me.Controls.Add(Me.optMonth2)
        Me.Controls.Add(Me.optMonth1)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.lblShikyuGetsu)
        Me.Controls.Add(Me.dgdInfo)
        Me.Controls.Add(Me.gpbSelectCondition)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyInputSheet"
        Me.Text = "給与明細一括入力"
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbSelectCondition, 0)
        Me.Controls.SetChildIndex(Me.dgdInfo, 0)
        Me.Controls.SetChildIndex(Me.lblShikyuGetsu, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.optMonth1, 0)
        Me.Controls.SetChildIndex(Me.optMonth2, 0)
        Me.Controls.SetChildIndex(Me.optMonth3, 0)
        Me.Controls.SetChildIndex(Me.optMonth4, 0)
        Me.Controls.SetChildIndex(Me.optMonth5, 0)
        Me.Controls.SetChildIndex(Me.optMonth6, 0)
        Me.Controls.SetChildIndex(Me.optMonth7, 0)
        Me.Controls.SetChildIndex(Me.optMonth8, 0)
        Me.Controls.SetChildIndex(Me.optMonth9, 0)
        Me.Controls.SetChildIndex(Me.optMonth10, 0)
        Me.Controls.SetChildIndex(Me.optMonth11, 0)
        Me.Controls.SetChildIndex(Me.optMonth12, 0)
        Me.Controls.SetChildIndex(Me.optMonth13, 0)
        Me.Controls.SetChildIndex(Me.lblAmanoImport, 0)
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSelectCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSelectCondition.ResumeLayout(False)
        CType(Me.cboShainCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShainCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBukaCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBukaCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJigyoshoCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboJigyoshoCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdInfo.ResumeLayout(False)
        CType(Me.shtInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbSelectCondition As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblJigyoshoCode As Framework.UI.JalnorexLabel
    Friend WithEvents btnSheetSakusei As Framework.UI.JalnorexButton
    Friend WithEvents btnMeisaiHyoji As Framework.UI.JalnorexButton
    Friend WithEvents dgdInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblShikyuGetsu As Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents optMonth12 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth11 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth10 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth9 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth8 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth7 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth6 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth5 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth4 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth3 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optMonth1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents cboKoyouKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShainCodeTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShainCodeFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboBukaCodeTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboBukaCodeFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboJigyoshoCodeTo As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboJigyoshoCodeFrom As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblNami3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNami2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNami1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn As Framework.UI.JalnorexLabel
    Friend WithEvents optMonth13 As Framework.UI.JalnorexRadioButton
    Friend WithEvents shtInfo As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblAmanoImport As Framework.UI.JalnorexLabel
End Class

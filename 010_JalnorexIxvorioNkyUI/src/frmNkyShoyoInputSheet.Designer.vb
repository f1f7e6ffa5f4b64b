Partial Class frmNkyShoyoInputSheet
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShoyoInputSheet))
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSelectCondition = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboShainCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboShainCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboBukaCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboBukaCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboJigyoshoCodeTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboJigyoshoCodeFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.btnMeisaiHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnSheetSakusei = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblNami3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNami2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNami1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJigyoshoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKai5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKai4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKai3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKai2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKai1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.dgdInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.JalnorexRadioButton1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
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
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 578)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 58)
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(696, 56)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(104, 24)
        Me.cboKoyouKbn.TabIndex = 6
        Me.cboKoyouKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKoyouKbn.Value = ""
        Me.cboKoyouKbn.Visible = False
        '
        'lblKoyouKbn
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance1
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(592, 56)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(92, 24)
        Me.lblKoyouKbn.TabIndex = 1716
        Me.lblKoyouKbn.Text = "雇用区分："
        Me.lblKoyouKbn.Visible = False
        '
        'gpbSelectCondition
        '
        Me.gpbSelectCondition.Controls.Add(Me.cboShainCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboShainCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.cboBukaCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboBukaCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.cboJigyoshoCodeTo)
        Me.gpbSelectCondition.Controls.Add(Me.cboJigyoshoCodeFrom)
        Me.gpbSelectCondition.Controls.Add(Me.btnMeisaiHyoji)
        Me.gpbSelectCondition.Controls.Add(Me.btnSheetSakusei)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami3)
        Me.gpbSelectCondition.Controls.Add(Me.lblShainCode)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami2)
        Me.gpbSelectCondition.Controls.Add(Me.lblBukaCode)
        Me.gpbSelectCondition.Controls.Add(Me.lblNami1)
        Me.gpbSelectCondition.Controls.Add(Me.lblJigyoshoCode)
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbSelectCondition.HeaderAppearance = Appearance2
        Me.gpbSelectCondition.Location = New System.Drawing.Point(24, 96)
        Me.gpbSelectCondition.Name = "gpbSelectCondition"
        Me.gpbSelectCondition.Size = New System.Drawing.Size(968, 104)
        Me.gpbSelectCondition.TabIndex = 7
        Me.gpbSelectCondition.Text = "絞込検索"
        Me.gpbSelectCondition.Visible = False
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
        'btnMeisaiHyoji
        '
        Me.btnMeisaiHyoji.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMeisaiHyoji.Location = New System.Drawing.Point(704, 64)
        Me.btnMeisaiHyoji.Name = "btnMeisaiHyoji"
        Me.btnMeisaiHyoji.Size = New System.Drawing.Size(88, 32)
        Me.btnMeisaiHyoji.TabIndex = 7
        Me.btnMeisaiHyoji.Text = "明細表示"
        Me.btnMeisaiHyoji.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnSheetSakusei
        '
        Me.btnSheetSakusei.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnSheetSakusei.Location = New System.Drawing.Point(816, 64)
        Me.btnSheetSakusei.Name = "btnSheetSakusei"
        Me.btnSheetSakusei.Size = New System.Drawing.Size(88, 32)
        Me.btnSheetSakusei.TabIndex = 8
        Me.btnSheetSakusei.Text = "シート作成"
        Me.btnSheetSakusei.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblNami3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblNami3.Appearance = Appearance3
        Me.lblNami3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami3.Location = New System.Drawing.Point(328, 72)
        Me.lblNami3.Name = "lblNami3"
        Me.lblNami3.Size = New System.Drawing.Size(20, 24)
        Me.lblNami3.TabIndex = 1726
        Me.lblNami3.Text = "～"
        '
        'lblShainCode
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance4
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(72, 72)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(112, 24)
        Me.lblShainCode.TabIndex = 1727
        Me.lblShainCode.Text = "社員コード："
        '
        'lblNami2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblNami2.Appearance = Appearance5
        Me.lblNami2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami2.Location = New System.Drawing.Point(328, 44)
        Me.lblNami2.Name = "lblNami2"
        Me.lblNami2.Size = New System.Drawing.Size(20, 24)
        Me.lblNami2.TabIndex = 1725
        Me.lblNami2.Text = "～"
        '
        'lblBukaCode
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblBukaCode.Appearance = Appearance6
        Me.lblBukaCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBukaCode.JustifyFull = True
        Me.lblBukaCode.Location = New System.Drawing.Point(72, 44)
        Me.lblBukaCode.Name = "lblBukaCode"
        Me.lblBukaCode.Size = New System.Drawing.Size(112, 24)
        Me.lblBukaCode.TabIndex = 1720
        Me.lblBukaCode.Text = "部課コード："
        '
        'lblNami1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblNami1.Appearance = Appearance7
        Me.lblNami1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNami1.Location = New System.Drawing.Point(328, 16)
        Me.lblNami1.Name = "lblNami1"
        Me.lblNami1.Size = New System.Drawing.Size(20, 24)
        Me.lblNami1.TabIndex = 1724
        Me.lblNami1.Text = "～"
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
        'lblKai
        '
        Me.lblKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKai.Location = New System.Drawing.Point(24, 61)
        Me.lblKai.Name = "lblKai"
        Me.lblKai.Size = New System.Drawing.Size(104, 16)
        Me.lblKai.TabIndex = 1738
        Me.lblKai.Text = "支給回指定："
        '
        'optKai5
        '
        Me.optKai5.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai5.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optKai5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai5.Location = New System.Drawing.Point(448, 48)
        Me.optKai5.Name = "optKai5"
        Me.optKai5.Size = New System.Drawing.Size(80, 40)
        Me.optKai5.TabIndex = 5
        Me.optKai5.Text = "5回"
        Me.optKai5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai5.UseVisualStyleBackColor = False
        '
        'optKai4
        '
        Me.optKai4.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai4.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optKai4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai4.Location = New System.Drawing.Point(368, 48)
        Me.optKai4.Name = "optKai4"
        Me.optKai4.Size = New System.Drawing.Size(80, 40)
        Me.optKai4.TabIndex = 4
        Me.optKai4.Text = "4回"
        Me.optKai4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai4.UseVisualStyleBackColor = False
        '
        'optKai3
        '
        Me.optKai3.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai3.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optKai3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai3.Location = New System.Drawing.Point(288, 48)
        Me.optKai3.Name = "optKai3"
        Me.optKai3.Size = New System.Drawing.Size(80, 40)
        Me.optKai3.TabIndex = 3
        Me.optKai3.Text = "3回"
        Me.optKai3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai3.UseVisualStyleBackColor = False
        '
        'optKai2
        '
        Me.optKai2.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai2.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optKai2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai2.Location = New System.Drawing.Point(208, 48)
        Me.optKai2.Name = "optKai2"
        Me.optKai2.Size = New System.Drawing.Size(80, 40)
        Me.optKai2.TabIndex = 2
        Me.optKai2.Text = "2回"
        Me.optKai2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai2.UseVisualStyleBackColor = False
        '
        'optKai1
        '
        Me.optKai1.Appearance = System.Windows.Forms.Appearance.Button
        Me.optKai1.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.optKai1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKai1.Location = New System.Drawing.Point(128, 48)
        Me.optKai1.Name = "optKai1"
        Me.optKai1.Size = New System.Drawing.Size(80, 40)
        Me.optKai1.TabIndex = 1
        Me.optKai1.Text = "1回"
        Me.optKai1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optKai1.UseVisualStyleBackColor = False
        '
        'linTop
        '
        Me.linTop.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(24, 208)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(951, 1)
        Me.linTop.TabIndex = 1751
        Me.linTop.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(974, 208)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 340)
        Me.linRight.TabIndex = 1754
        Me.linRight.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(24, 547)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(951, 1)
        Me.linBottom.TabIndex = 1755
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(24, 208)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 340)
        Me.linLeft.TabIndex = 1756
        Me.linLeft.TabStop = False
        '
        'dgdInfo
        '
        Me.dgdInfo.AllowTabsResize = False
        Me.dgdInfo.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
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
        Me.shtInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.ToolTip
        Me.shtInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtInfo.Name = "shtInfo"
        Me.shtInfo.Size = New System.Drawing.Size(951, 340)
        Me.shtInfo.TabIndex = 15
        Me.shtInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'JalnorexRadioButton1
        '
        Me.JalnorexRadioButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.JalnorexRadioButton1.BackColor = System.Drawing.Color.FromArgb(254, 241, 180)
        Me.JalnorexRadioButton1.Checked = True
        Me.JalnorexRadioButton1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexRadioButton1.Location = New System.Drawing.Point(528, 48)
        Me.JalnorexRadioButton1.Name = "JalnorexRadioButton1"
        Me.JalnorexRadioButton1.Size = New System.Drawing.Size(80, 40)
        Me.JalnorexRadioButton1.TabIndex = 1758
        Me.JalnorexRadioButton1.TabStop = True
        Me.JalnorexRadioButton1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.JalnorexRadioButton1.UseVisualStyleBackColor = False
        Me.JalnorexRadioButton1.Visible = False
        '
        'frmNkyShoyoInputSheet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.JalnorexRadioButton1)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.optKai5)
        Me.Controls.Add(Me.optKai4)
        Me.Controls.Add(Me.optKai3)
        Me.Controls.Add(Me.optKai2)
        Me.Controls.Add(Me.optKai1)
        Me.Controls.Add(Me.lblKai)
        Me.Controls.Add(Me.gpbSelectCondition)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.dgdInfo)
        Me.IsPersonalInfoInput = True
        Me.Name = "frmNkyShoyoInputSheet"
        Me.Text = "賞与明細一括入力"
        Me.Controls.SetChildIndex(Me.dgdInfo, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbSelectCondition, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblKai, 0)
        Me.Controls.SetChildIndex(Me.optKai1, 0)
        Me.Controls.SetChildIndex(Me.optKai2, 0)
        Me.Controls.SetChildIndex(Me.optKai3, 0)
        Me.Controls.SetChildIndex(Me.optKai4, 0)
        Me.Controls.SetChildIndex(Me.optKai5, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.JalnorexRadioButton1, 0)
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

    Friend WithEvents gpbSelectCondition As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblNami1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblJigyoshoCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnSheetSakusei As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents btnMeisaiHyoji As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblNami3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblNami2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents optKai5 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai4 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai3 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents cboJigyoshoCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboJigyoshoCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboBukaCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShainCodeTo As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboBukaCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShainCodeFrom As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents dgdInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents JalnorexRadioButton1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
End Class

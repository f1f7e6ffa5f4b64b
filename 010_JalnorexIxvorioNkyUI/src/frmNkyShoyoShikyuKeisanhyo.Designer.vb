Partial Class frmNkyShoyoShikyuKeisanhyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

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

    Friend WithEvents LinTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKinouInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKisu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtSikyu As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKisu As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents dgdShikyuKeisanhyo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtShikyuKeisanhyo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim sheetTooltipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShoyoShikyuKeisanhyo))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblKinouInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdShikyuKeisanhyo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShikyuKeisanhyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.LinTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKisu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSikyu = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.dgdShikyuKeisanhyo.SuspendLayout()
        CType(Me.shtShikyuKeisanhyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSikyu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblKoteGuide.Dock = System.Windows.Forms.DockStyle.None
        Me.lblKoteGuide.FixGuideString = ""
        Me.lblKoteGuide.Location = New System.Drawing.Point(0, 561)
        Me.lblKoteGuide.Name = "lblKoteGuide"
        Me.lblKoteGuide.Padding = New System.Windows.Forms.Padding(1)
        Me.lblKoteGuide.Size = New System.Drawing.Size(1016, 75)
        Me.lblKoteGuide.TabIndex = 500
        Me.lblKoteGuide.TabStop = False
        '
        'lblKinouInfo
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKinouInfo.Appearance = Appearance24
        Me.lblKinouInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKinouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinouInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblKinouInfo.Name = "lblKinouInfo"
        Me.lblKinouInfo.Size = New System.Drawing.Size(120, 24)
        Me.lblKinouInfo.TabIndex = 9
        Me.lblKinouInfo.Text = "支給計算表情報"
        '
        'dgdShikyuKeisanhyo
        '
        Me.dgdShikyuKeisanhyo.AllowTabsResize = False
        Me.dgdShikyuKeisanhyo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShikyuKeisanhyo.Controls.Add(Me.shtShikyuKeisanhyo)
        Me.dgdShikyuKeisanhyo.Location = New System.Drawing.Point(16, 136)
        Me.dgdShikyuKeisanhyo.Name = "dgdShikyuKeisanhyo"
        Me.dgdShikyuKeisanhyo.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdShikyuKeisanhyo.ShowTabs = False
        Me.dgdShikyuKeisanhyo.Size = New System.Drawing.Size(974, 420)
        Me.dgdShikyuKeisanhyo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShikyuKeisanhyo.TabIndex = 3
        '
        'shtShikyuKeisanhyo
        '
        Me.shtShikyuKeisanhyo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShikyuKeisanhyo.CustomToolTipInfo = sheetTooltipDataCollection1
        Me.shtShikyuKeisanhyo.Data = CType(resources.GetObject("shtShikyuKeisanhyo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShikyuKeisanhyo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.NoteGuide
        Me.shtShikyuKeisanhyo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShikyuKeisanhyo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShikyuKeisanhyo.Location = New System.Drawing.Point(0, 0)
        Me.shtShikyuKeisanhyo.Name = "shtShikyuKeisanhyo"
        Me.shtShikyuKeisanhyo.Size = New System.Drawing.Size(974, 420)
        Me.shtShikyuKeisanhyo.TabIndex = 3
        Me.shtShikyuKeisanhyo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LinTop
        '
        Me.LinTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.LinTop.Location = New System.Drawing.Point(16, 136)
        Me.LinTop.Name = "LinTop"
        Me.LinTop.Size = New System.Drawing.Size(974, 1)
        Me.LinTop.TabIndex = 13
        Me.LinTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(16, 555)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(974, 1)
        Me.linBottom.TabIndex = 14
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(16, 136)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 15
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(989, 136)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 16
        Me.linRight.TabStop = False
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.MultiColor
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouKbn.Location = New System.Drawing.Point(160, 72)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 1
        Me.cboKoyouKbn.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouKbn.Value = ""
        '
        'lblKoyouKbn
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance3
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(40, 72)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(112, 24)
        Me.lblKoyouKbn.TabIndex = 1646
        Me.lblKoyouKbn.Text = "雇用区分："
        '
        'lblSikyu
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSikyu.Appearance = Appearance1
        Me.lblSikyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSikyu.JustifyFull = True
        Me.lblSikyu.Location = New System.Drawing.Point(264, 72)
        Me.lblSikyu.Name = "lblSikyu"
        Me.lblSikyu.Size = New System.Drawing.Size(80, 24)
        Me.lblSikyu.TabIndex = 1648
        Me.lblSikyu.Text = "支給項目　："
        '
        'cboKisu
        '
        Me.cboKisu.ControlEffect = GrapeCity.Win.Input.ControlEffect.MultiColor
        Me.cboKisu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKisu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKisu.Location = New System.Drawing.Point(160, 104)
        Me.cboKisu.Name = "cboKisu"
        Me.cboKisu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKisu.Size = New System.Drawing.Size(144, 24)
        Me.cboKisu.TabIndex = 2
        Me.cboKisu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.cboKisu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKisu.Value = ""
        '
        'lblKisu
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKisu.Appearance = Appearance2
        Me.lblKisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKisu.JustifyFull = True
        Me.lblKisu.Location = New System.Drawing.Point(40, 104)
        Me.lblKisu.Name = "lblKisu"
        Me.lblKisu.Size = New System.Drawing.Size(112, 24)
        Me.lblKisu.TabIndex = 1650
        Me.lblKisu.Text = "基数となる項目　   ："
        '
        'txtSikyu
        '
        Me.txtSikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSikyu.ControlEffect = GrapeCity.Win.Input.ControlEffect.MultiColor
        Me.txtSikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Empty, System.Windows.Forms.FlatStyle.System)
        Me.txtSikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyu.Location = New System.Drawing.Point(352, 72)
        Me.txtSikyu.Name = "txtSikyu"
        Me.txtSikyu.ReadOnly = True
        Me.txtSikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSikyu.Size = New System.Drawing.Size(144, 24)
        Me.txtSikyu.TabIndex = 1651
        Me.txtSikyu.TabStop = False
        Me.txtSikyu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtSikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'frmNkyShoyoShikyuKeisanhyo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.txtSikyu)
        Me.Controls.Add(Me.cboKisu)
        Me.Controls.Add(Me.lblKisu)
        Me.Controls.Add(Me.lblSikyu)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.LinTop)
        Me.Controls.Add(Me.dgdShikyuKeisanhyo)
        Me.Controls.Add(Me.lblKinouInfo)
        Me.Name = "frmNkyShoyoShikyuKeisanhyo"
        Me.Text = "支給計算表情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblKinouInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdShikyuKeisanhyo, 0)
        Me.Controls.SetChildIndex(Me.LinTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.lblSikyu, 0)
        Me.Controls.SetChildIndex(Me.lblKisu, 0)
        Me.Controls.SetChildIndex(Me.cboKisu, 0)
        Me.Controls.SetChildIndex(Me.txtSikyu, 0)
        Me.dgdShikyuKeisanhyo.ResumeLayout(False)
        CType(Me.shtShikyuKeisanhyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSikyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

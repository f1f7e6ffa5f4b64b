Partial Class frmNkyKyuyoShikyuKeisanhyo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームは、Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LinTop As Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Framework.UI.JalnorexLine
    Friend WithEvents linRight As Framework.UI.JalnorexLine
    Friend WithEvents lblKoyouKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblKinouInfo As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyu As Framework.UI.JalnorexLabel
    Friend WithEvents lblKisu As Framework.UI.JalnorexLabel
    Friend WithEvents dgdSikyuKeisanhyo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents cboKoyouKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKisu As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtSikyu As Framework.UI.JalnorexTextEditor
    Friend WithEvents shtSikyuKeisanhyo As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblKoyouKbn3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn1 As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyKyuyoShikyuKeisanhyo))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblKinouInfo = New Framework.UI.JalnorexLabel
        Me.dgdSikyuKeisanhyo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtSikyuKeisanhyo = New Framework.UI.JalnorexSheetEx
        Me.LinTop = New Framework.UI.JalnorexLine
        Me.linBottom = New Framework.UI.JalnorexLine
        Me.linLeft = New Framework.UI.JalnorexLine
        Me.linRight = New Framework.UI.JalnorexLine
        Me.cboKoyouKbn = New Framework.UI.JalnorexComboEditor
        Me.lblKoyouKbn = New Framework.UI.JalnorexLabel
        Me.lblSikyu = New Framework.UI.JalnorexLabel
        Me.cboKisu = New Framework.UI.JalnorexComboEditor
        Me.lblKisu = New Framework.UI.JalnorexLabel
        Me.txtSikyu = New Framework.UI.JalnorexTextEditor
        Me.lblKoyouKbn3 = New Framework.UI.JalnorexLabel
        Me.lblKoyouKbn2 = New Framework.UI.JalnorexLabel
        Me.lblKoyouKbn4 = New Framework.UI.JalnorexLabel
        Me.lblKoyouKbn1 = New Framework.UI.JalnorexLabel
        Me.dgdSikyuKeisanhyo.SuspendLayout()
        CType(Me.shtSikyuKeisanhyo, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKinouInfo.Appearance = Appearance3
        Me.lblKinouInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKinouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinouInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblKinouInfo.Name = "lblKinouInfo"
        Me.lblKinouInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblKinouInfo.TabIndex = 9
        Me.lblKinouInfo.Text = "支給計算表情報"
        '
        'dgdSikyuKeisanhyo
        '
        Me.dgdSikyuKeisanhyo.AllowTabsResize = False
        Me.dgdSikyuKeisanhyo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdSikyuKeisanhyo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdSikyuKeisanhyo.Controls.Add(Me.shtSikyuKeisanhyo)
        Me.dgdSikyuKeisanhyo.Location = New System.Drawing.Point(8, 136)
        Me.dgdSikyuKeisanhyo.Name = "dgdSikyuKeisanhyo"
        Me.dgdSikyuKeisanhyo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdSikyuKeisanhyo.ShowTabs = False
        Me.dgdSikyuKeisanhyo.Size = New System.Drawing.Size(1002, 420)
        Me.dgdSikyuKeisanhyo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdSikyuKeisanhyo.TabIndex = 4
        '
        'shtSikyuKeisanhyo
        '
        Me.shtSikyuKeisanhyo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtSikyuKeisanhyo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtSikyuKeisanhyo.Data = CType(resources.GetObject("shtSikyuKeisanhyo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtSikyuKeisanhyo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Maru
        Me.shtSikyuKeisanhyo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtSikyuKeisanhyo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtSikyuKeisanhyo.Location = New System.Drawing.Point(0, 0)
        Me.shtSikyuKeisanhyo.Name = "shtSikyuKeisanhyo"
        Me.shtSikyuKeisanhyo.Size = New System.Drawing.Size(985, 420)
        Me.shtSikyuKeisanhyo.TabIndex = 4
        Me.shtSikyuKeisanhyo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LinTop
        '
        Me.LinTop.LineType = Framework.UI.JalnorexLine.LineTypes.Dashed
        Me.LinTop.Location = New System.Drawing.Point(8, 136)
        Me.LinTop.Name = "LinTop"
        Me.LinTop.Size = New System.Drawing.Size(984, 1)
        Me.LinTop.TabIndex = 13
        Me.LinTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Dashed
        Me.linBottom.Location = New System.Drawing.Point(8, 555)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(984, 1)
        Me.linBottom.TabIndex = 14
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Solid
        Me.linLeft.Location = New System.Drawing.Point(8, 136)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 15
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Framework.UI.JalnorexLine.LineTypes.Solid
        Me.linRight.Location = New System.Drawing.Point(992, 136)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 16
        Me.linRight.TabStop = False
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKoyouKbn.Location = New System.Drawing.Point(424, 72)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 1
        Me.cboKoyouKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyouKbn.Value = ""
        '
        'lblKoyouKbn
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance1
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(304, 72)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(112, 24)
        Me.lblKoyouKbn.TabIndex = 1646
        Me.lblKoyouKbn.Text = "雇用区分："
        '
        'lblSikyu
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSikyu.Appearance = Appearance2
        Me.lblSikyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSikyu.JustifyFull = True
        Me.lblSikyu.Location = New System.Drawing.Point(40, 72)
        Me.lblSikyu.Name = "lblSikyu"
        Me.lblSikyu.Size = New System.Drawing.Size(80, 24)
        Me.lblSikyu.TabIndex = 1648
        Me.lblSikyu.Text = "支給項目　："
        '
        'cboKisu
        '
        Me.cboKisu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.cboKisu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKisu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKisu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboKisu.Location = New System.Drawing.Point(424, 104)
        Me.cboKisu.Name = "cboKisu"
        Me.cboKisu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKisu.Size = New System.Drawing.Size(160, 24)
        Me.cboKisu.TabIndex = 3
        Me.cboKisu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKisu.Value = ""
        '
        'lblKisu
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKisu.Appearance = Appearance8
        Me.lblKisu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKisu.JustifyFull = True
        Me.lblKisu.Location = New System.Drawing.Point(304, 104)
        Me.lblKisu.Name = "lblKisu"
        Me.lblKisu.Size = New System.Drawing.Size(112, 24)
        Me.lblKisu.TabIndex = 1650
        Me.lblKisu.Text = "基数となる項目　   ："
        '
        'txtSikyu
        '
        Me.txtSikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSikyu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtSikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.FromTheme, False, GrapeCity.Win.Input.Visibility.FromTheme, System.Windows.Forms.FlatStyle.System)
        Me.txtSikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyu.Location = New System.Drawing.Point(128, 72)
        Me.txtSikyu.Name = "txtSikyu"
        Me.txtSikyu.ReadOnly = True
        Me.txtSikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSikyu.Size = New System.Drawing.Size(144, 24)
        Me.txtSikyu.TabIndex = 1651
        Me.txtSikyu.TabStop = False
        Me.txtSikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblKoyouKbn3
        '
        Appearance9.ForeColor = System.Drawing.Color.Blue
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn3.Appearance = Appearance9
        Me.lblKoyouKbn3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn3.Location = New System.Drawing.Point(632, 86)
        Me.lblKoyouKbn3.Name = "lblKoyouKbn3"
        Me.lblKoyouKbn3.Size = New System.Drawing.Size(312, 24)
        Me.lblKoyouKbn3.TabIndex = 1653
        Me.lblKoyouKbn3.Text = "他の雇用区分の設定変更をおこなう場合は"
        '
        'lblKoyouKbn2
        '
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn2.Appearance = Appearance4
        Me.lblKoyouKbn2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn2.Location = New System.Drawing.Point(632, 68)
        Me.lblKoyouKbn2.Name = "lblKoyouKbn2"
        Me.lblKoyouKbn2.Size = New System.Drawing.Size(232, 24)
        Me.lblKoyouKbn2.TabIndex = 1652
        Me.lblKoyouKbn2.Text = "雇用区分別に設定が必要です。"
        '
        'lblKoyouKbn4
        '
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn4.Appearance = Appearance5
        Me.lblKoyouKbn4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn4.Location = New System.Drawing.Point(632, 104)
        Me.lblKoyouKbn4.Name = "lblKoyouKbn4"
        Me.lblKoyouKbn4.Size = New System.Drawing.Size(312, 24)
        Me.lblKoyouKbn4.TabIndex = 1654
        Me.lblKoyouKbn4.Text = "雇用区分リストから選択してください。"
        '
        'lblKoyouKbn1
        '
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn1.Appearance = Appearance6
        Me.lblKoyouKbn1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 48.0!)
        Me.lblKoyouKbn1.Location = New System.Drawing.Point(534, 71)
        Me.lblKoyouKbn1.Name = "lblKoyouKbn1"
        Me.lblKoyouKbn1.Size = New System.Drawing.Size(96, 29)
        Me.lblKoyouKbn1.TabIndex = 1655
        Me.lblKoyouKbn1.Text = "←"
        '
        'frmNkyKyuyoShikyuKeisanhyo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblKoyouKbn1)
        Me.Controls.Add(Me.lblKoyouKbn4)
        Me.Controls.Add(Me.lblKoyouKbn3)
        Me.Controls.Add(Me.lblKoyouKbn2)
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
        Me.Controls.Add(Me.dgdSikyuKeisanhyo)
        Me.Controls.Add(Me.lblKinouInfo)
        Me.Name = "frmNkyKyuyoShikyuKeisanhyo"
        Me.Text = "支給計算表情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblKinouInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdSikyuKeisanhyo, 0)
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
        Me.Controls.SetChildIndex(Me.lblKoyouKbn2, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn3, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn4, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn1, 0)
        Me.dgdSikyuKeisanhyo.ResumeLayout(False)
        CType(Me.shtSikyuKeisanhyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSikyu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

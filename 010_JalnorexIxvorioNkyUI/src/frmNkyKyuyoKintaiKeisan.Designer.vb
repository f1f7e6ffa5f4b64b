Partial Class frmNkyKyuyoKintaiKeisan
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
    Friend WithEvents dgdKintaiKeisan As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents cboKoyouKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents shtKintaiKeisan As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
    Friend WithEvents lblKoyouKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim infragisticsWin1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyKyuyoKintaiKeisan))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblKinouInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdKintaiKeisan = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKintaiKeisan = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.LinTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.cboKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyouKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdKintaiKeisan.SuspendLayout()
        CType(Me.shtKintaiKeisan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblKinouInfo.Appearance = Appearance8
        Me.lblKinouInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKinouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinouInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblKinouInfo.Name = "lblKinouInfo"
        Me.lblKinouInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblKinouInfo.TabIndex = 9
        Me.lblKinouInfo.Text = "勤怠計算式情報"
        '
        'dgdKintaiKeisan
        '
        Me.dgdKintaiKeisan.AllowTabsResize = False
        Me.dgdKintaiKeisan.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKintaiKeisan.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKintaiKeisan.Controls.Add(Me.shtKintaiKeisan)
        Me.dgdKintaiKeisan.Location = New System.Drawing.Point(8, 112)
        Me.dgdKintaiKeisan.Name = "dgdKintaiKeisan"
        Me.dgdKintaiKeisan.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKintaiKeisan.ShowTabs = False
        Me.dgdKintaiKeisan.Size = New System.Drawing.Size(1002, 420)
        Me.dgdKintaiKeisan.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKintaiKeisan.TabIndex = 2
        '
        'shtKintaiKeisan
        '
        Me.shtKintaiKeisan.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKintaiKeisan.CustomToolTipInfo = infragisticsWin1
        Me.shtKintaiKeisan.Data = CType(resources.GetObject("shtKintaiKeisan.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKintaiKeisan.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.KEY_HELP_LONGER
        Me.shtKintaiKeisan.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKintaiKeisan.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKintaiKeisan.Location = New System.Drawing.Point(0, 0)
        Me.shtKintaiKeisan.Name = "shtKintaiKeisan"
        Me.shtKintaiKeisan.Size = New System.Drawing.Size(985, 420)
        Me.shtKintaiKeisan.TabIndex = 2
        Me.shtKintaiKeisan.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LinTop
        '
        Me.LinTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LINE_TYPE_HORIZONTAL
        Me.LinTop.Location = New System.Drawing.Point(8, 112)
        Me.LinTop.Name = "LinTop"
        Me.LinTop.Size = New System.Drawing.Size(984, 1)
        Me.LinTop.TabIndex = 13
        Me.LinTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LINE_TYPE_HORIZONTAL
        Me.linBottom.Location = New System.Drawing.Point(8, 531)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(984, 1)
        Me.linBottom.TabIndex = 14
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LINE_TYPE_VERTICAL
        Me.linLeft.Location = New System.Drawing.Point(8, 112)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 15
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                                            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.LINE_TYPE_VERTICAL
        Me.linRight.Location = New System.Drawing.Point(992, 112)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 16
        Me.linRight.TabStop = False
        '
        'cboKoyouKbn
        '
        Me.cboKoyouKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKoyouKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyouKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyouKbn.Location = New System.Drawing.Point(120, 80)
        Me.cboKoyouKbn.Name = "cboKoyouKbn"
        Me.cboKoyouKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboKoyouKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboKoyouKbn.TabIndex = 1
        Me.cboKoyouKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKoyouKbn.Value = ""
        '
        'lblKoyouKbn
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn.Appearance = Appearance9
        Me.lblKoyouKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbn.JustifyFull = True
        Me.lblKoyouKbn.Location = New System.Drawing.Point(40, 80)
        Me.lblKoyouKbn.Name = "lblKoyouKbn"
        Me.lblKoyouKbn.Size = New System.Drawing.Size(80, 24)
        Me.lblKoyouKbn.TabIndex = 1646
        Me.lblKoyouKbn.Text = "雇用区分　："
        '
        'lblKoyouKbn1
        '
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn1.Appearance = Appearance10
        Me.lblKoyouKbn1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn1.Location = New System.Drawing.Point(224, 67)
        Me.lblKoyouKbn1.Name = "lblKoyouKbn1"
        Me.lblKoyouKbn1.Size = New System.Drawing.Size(232, 24)
        Me.lblKoyouKbn1.TabIndex = 1647
        Me.lblKoyouKbn1.Text = "雇用区分別に設定が必要です。"
        '
        'lblKoyouKbn2
        '
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn2.Appearance = Appearance11
        Me.lblKoyouKbn2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn2.Location = New System.Drawing.Point(224, 85)
        Me.lblKoyouKbn2.Name = "lblKoyouKbn2"
        Me.lblKoyouKbn2.Size = New System.Drawing.Size(568, 24)
        Me.lblKoyouKbn2.TabIndex = 1648
        Me.lblKoyouKbn2.Text = "他の雇用区分の設定変更をおこなう場合は雇用区分リストから選択してください。"
        '
        'frmNkyKyuyoKintaiKeisan
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblKoyouKbn2)
        Me.Controls.Add(Me.lblKoyouKbn1)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.LinTop)
        Me.Controls.Add(Me.dgdKintaiKeisan)
        Me.Controls.Add(Me.lblKinouInfo)
        Me.Name = "frmNkyKyuyoKintaiKeisan"
        Me.Text = "勤怠計算式情報"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblKinouInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdKintaiKeisan, 0)
        Me.Controls.SetChildIndex(Me.LinTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn1, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn2, 0)
        Me.dgdKintaiKeisan.ResumeLayout(False)
        CType(Me.shtKintaiKeisan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

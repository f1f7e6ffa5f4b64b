Imports Jalnorex.Ixvorio.Framework.UI

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Class frmNkyTokyuHoken
    Inherits frmNkyBase

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナーで必要です。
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

    'Windows フォーム デザイナーに必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinTop As JalnorexLine
    Friend WithEvents linBottom As JalnorexLine
    Friend WithEvents linLeft As JalnorexLine
    Friend WithEvents linRight As JalnorexLine
    Friend WithEvents lblKinouInfo As JalnorexLabel
    Friend WithEvents dgdTokyuHoken As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents shtTokyuHoke As JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents lblStartYmd As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon26 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblStartYmdLabel As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim dataset As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyTokyuHoken))
        Dim _Income_Migration_Shahojoho_ShatsuninTextBox As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _Income_Migration_DaicsYmdTextBox As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _Income_Migration_Shahojoho_SoushitsuTextBox As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblKinouInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdTokyuHoken = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtTokyuHoke = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.LinTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.lblStartYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblStartYmdLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdTokyuHoken.SuspendLayout()
        CType(Me.shtTokyuHoke, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F6KeyText = "会社設定より反映"
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKinouInfo
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblKinouInfo.Appearance = Appearance43
        Me.lblKinouInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKinouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinouInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblKinouInfo.Name = "lblKinouInfo"
        Me.lblKinouInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblKinouInfo.TabIndex = 9
        Me.lblKinouInfo.Text = "等級別保険情報"
        '
        'dgdTokyuHoken
        '
        Me.dgdTokyuHoken.AllowTabsResize = False
        Me.dgdTokyuHoken.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdTokyuHoken.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdTokyuHoken.Controls.Add(Me.shtTokyuHoke)
        Me.dgdTokyuHoken.Location = New System.Drawing.Point(48, 80)
        Me.dgdTokyuHoken.Name = "dgdTokyuHoken"
        Me.dgdTokyuHoken.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdTokyuHoken.ShowTabs = False
        Me.dgdTokyuHoken.Size = New System.Drawing.Size(182, 460)
        Me.dgdTokyuHoken.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdTokyuHoken.TabIndex = 1
        '
        'shtTokyuHoke
        '
        Me.shtTokyuHoke.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtTokyuHoke.CustomToolTipInfo = dataset
        Me.shtTokyuHoke.Data = CType(resources.GetObject("shtTokyuHoke.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtTokyuHoke.HelpKind = Global.Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.RegisterHelp
        Me.shtTokyuHoke.HoldBackColor = System.Drawing.Color.Empty
        Me.shtTokyuHoke.HoldForeColor = System.Drawing.Color.Empty
        Me.shtTokyuHoke.Location = New System.Drawing.Point(0, 0)
        Me.shtTokyuHoke.Name = "shtTokyuHoke"
        Me.shtTokyuHoke.Size = New System.Drawing.Size(165, 460)
        Me.shtTokyuHoke.TabIndex = 1
        Me.shtTokyuHoke.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'LinTop
        '
        Me.LinTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.LinTop.Location = New System.Drawing.Point(48, 80)
        Me.LinTop.Name = "LinTop"
        Me.LinTop.Size = New System.Drawing.Size(164, 1)
        Me.LinTop.TabIndex = 13
        Me.LinTop.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linBottom.Location = New System.Drawing.Point(48, 539)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(164, 1)
        Me.linBottom.TabIndex = 14
        Me.linBottom.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linLeft.Location = New System.Drawing.Point(48, 80)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 460)
        Me.linLeft.TabIndex = 15
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linRight.Location = New System.Drawing.Point(212, 80)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 460)
        Me.linRight.TabIndex = 16
        Me.linRight.TabStop = False
        '
        'lblStartYmd
        '
        _Income_Migration_Shahojoho_ShatsuninTextBox.TextVAlignAsString = "Middle"
        Me.lblStartYmd.Appearance = _Income_Migration_Shahojoho_ShatsuninTextBox
        Me.lblStartYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartYmd.JustifyFull = True
        Me.lblStartYmd.Location = New System.Drawing.Point(848, 40)
        Me.lblStartYmd.Name = "lblStartYmd"
        Me.lblStartYmd.Size = New System.Drawing.Size(112, 24)
        Me.lblStartYmd.TabIndex = 606
        '
        'lblColon26
        '
        _Income_Migration_DaicsYmdTextBox.TextVAlignAsString = "Middle"
        Me.lblColon26.Appearance = _Income_Migration_DaicsYmdTextBox
        Me.lblColon26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon26.JustifyFull = True
        Me.lblColon26.Location = New System.Drawing.Point(824, 40)
        Me.lblColon26.Name = "lblColon26"
        Me.lblColon26.Size = New System.Drawing.Size(16, 24)
        Me.lblColon26.TabIndex = 605
        Me.lblColon26.Text = "："
        '
        'lblStartYmdLabel
        '
        _Income_Migration_Shahojoho_SoushitsuTextBox.TextVAlignAsString = "Middle"
        Me.lblStartYmdLabel.Appearance = _Income_Migration_Shahojoho_SoushitsuTextBox
        Me.lblStartYmdLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartYmdLabel.JustifyFull = True
        Me.lblStartYmdLabel.Location = New System.Drawing.Point(728, 40)
        Me.lblStartYmdLabel.Name = "lblStartYmdLabel"
        Me.lblStartYmdLabel.Size = New System.Drawing.Size(88, 24)
        Me.lblStartYmdLabel.TabIndex = 604
        Me.lblStartYmdLabel.Text = "適用開始日"
        '
        'frmNkyTokyuHoken
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblStartYmd)
        Me.Controls.Add(Me.lblColon26)
        Me.Controls.Add(Me.lblStartYmdLabel)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.LinTop)
        Me.Controls.Add(Me.dgdTokyuHoken)
        Me.Controls.Add(Me.lblKinouInfo)
        Me.Name = "frmNkyTokyuHoken"
        Me.Text = "等級別保険情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.lblKinouInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdTokyuHoken, 0)
        Me.Controls.SetChildIndex(Me.LinTop, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.lblStartYmdLabel, 0)
        Me.Controls.SetChildIndex(Me.lblColon26, 0)
        Me.Controls.SetChildIndex(Me.lblStartYmd, 0)
        Me.dgdTokyuHoken.ResumeLayout(False)
        CType(Me.shtTokyuHoke, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

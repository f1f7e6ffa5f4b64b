<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyZeiritsuGetsugakuInfo
    Inherits frmNkyTreePageBase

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

    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGetsugakuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents dgdGetsugakuInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblHokenSyubetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboHokenSyubetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents shtGetsugakuInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyZeiritsuGetsugakuInfo))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblGetsugakuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.dgdGetsugakuInfo = New GrapeCity.Win.ElTabelle.WorkBook
        Me.shtGetsugakuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx
        Me.lblHokenSyubetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.cboHokenSyubetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine
        Me.dgdGetsugakuInfo.SuspendLayout()
        CType(Me.shtGetsugakuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboHokenSyubetsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 3
        '
        'lblGetsugakuInfo
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.lblGetsugakuInfo.Appearance = appearance2
        Me.lblGetsugakuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGetsugakuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblGetsugakuInfo.Name = "lblGetsugakuInfo"
        Me.lblGetsugakuInfo.Size = New System.Drawing.Size(144, 24)
        Me.lblGetsugakuInfo.TabIndex = 1650
        Me.lblGetsugakuInfo.Text = "標準報酬月額表"
        '
        'dgdGetsugakuInfo
        '
        Me.dgdGetsugakuInfo.AllowTabsResize = False
        Me.dgdGetsugakuInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdGetsugakuInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdGetsugakuInfo.Controls.Add(Me.shtGetsugakuInfo)
        Me.dgdGetsugakuInfo.Location = New System.Drawing.Point(48, 96)
        Me.dgdGetsugakuInfo.Name = "dgdGetsugakuInfo"
        Me.dgdGetsugakuInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdGetsugakuInfo.ShowTabs = False
        Me.dgdGetsugakuInfo.Size = New System.Drawing.Size(341, 380)
        Me.dgdGetsugakuInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdGetsugakuInfo.TabIndex = 2
        '
        'shtGetsugakuInfo
        '
        Me.shtGetsugakuInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtGetsugakuInfo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtGetsugakuInfo.Data = CType(resources.GetObject("shtGetsugakuInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtGetsugakuInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.JP
        Me.shtGetsugakuInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtGetsugakuInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtGetsugakuInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtGetsugakuInfo.Name = "shtGetsugakuInfo"
        Me.shtGetsugakuInfo.Size = New System.Drawing.Size(324, 380)
        Me.shtGetsugakuInfo.TabIndex = 2
        Me.shtGetsugakuInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblHokenSyubetsu
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblHokenSyubetsu.Appearance = Appearance1
        Me.lblHokenSyubetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHokenSyubetsu.JustifyFull = True
        Me.lblHokenSyubetsu.Location = New System.Drawing.Point(8, 48)
        Me.lblHokenSyubetsu.Name = "lblHokenSyubetsu"
        Me.lblHokenSyubetsu.Size = New System.Drawing.Size(88, 24)
        Me.lblHokenSyubetsu.TabIndex = 1652
        Me.lblHokenSyubetsu.Text = "保険種別"
        '
        'lblColon
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblColon.Appearance = Appearance3
        Me.lblColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon.JustifyFull = True
        Me.lblColon.Location = New System.Drawing.Point(96, 48)
        Me.lblColon.Name = "lblColon"
        Me.lblColon.Size = New System.Drawing.Size(16, 24)
        Me.lblColon.TabIndex = 1653
        Me.lblColon.Text = "："
        '
        'cboHokenSyubetsu
        '
        Me.cboHokenSyubetsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboHokenSyubetsu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHokenSyubetsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHokenSyubetsu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboHokenSyubetsu.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "健康保険", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "厚生年金保険", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboHokenSyubetsu.Location = New System.Drawing.Point(120, 48)
        Me.cboHokenSyubetsu.Name = "cboHokenSyubetsu"
        Me.cboHokenSyubetsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboHokenSyubetsu.Size = New System.Drawing.Size(160, 24)
        Me.cboHokenSyubetsu.TabIndex = 1
        Me.cboHokenSyubetsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboHokenSyubetsu.Value = ""
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linLeft.Location = New System.Drawing.Point(48, 96)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 380)
        Me.linLeft.TabIndex = 1719
        Me.linLeft.TabStop = False
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linTop.Location = New System.Drawing.Point(48, 96)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(324, 1)
        Me.linTop.TabIndex = 1720
        Me.linTop.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linRight.Location = New System.Drawing.Point(371, 96)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 380)
        Me.linRight.TabIndex = 1721
        Me.linRight.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(48, 475)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(324, 1)
        Me.linBottom.TabIndex = 1722
        Me.linBottom.TabStop = False
        '
        'frmNkyZeiritsuGetsugakuInfo
        '
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.cboHokenSyubetsu)
        Me.Controls.Add(Me.lblColon)
        Me.Controls.Add(Me.lblHokenSyubetsu)
        Me.Controls.Add(Me.dgdGetsugakuInfo)
        Me.Controls.Add(Me.lblGetsugakuInfo)
        Me.Name = "frmNkyZeiritsuGetsugakuInfo"
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblGetsugakuInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdGetsugakuInfo, 0)
        Me.Controls.SetChildIndex(Me.lblHokenSyubetsu, 0)
        Me.Controls.SetChildIndex(Me.lblColon, 0)
        Me.Controls.SetChildIndex(Me.cboHokenSyubetsu, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.dgdGetsugakuInfo.ResumeLayout(False)
        CType(Me.shtGetsugakuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboHokenSyubetsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

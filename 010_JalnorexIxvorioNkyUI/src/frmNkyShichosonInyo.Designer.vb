<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShichosonInyo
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

    Friend WithEvents linMotoRight As Framework.UI.JalnorexLine
    Friend WithEvents linMotoLeft As Framework.UI.JalnorexLine
    Friend WithEvents linMotoTop As Framework.UI.JalnorexLine
    Friend WithEvents linSakiRight As Framework.UI.JalnorexLine
    Friend WithEvents linSakiLeft As Framework.UI.JalnorexLine
    Friend WithEvents linSakiBottom As Framework.UI.JalnorexLine
    Friend WithEvents linSakiTop As Framework.UI.JalnorexLine
    Friend WithEvents btnAdd As Framework.UI.JalnorexButton
    Friend WithEvents dgdKyoShichosonInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents pnlKyuShichosonInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents dgdKyuShichosonInfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents lblNkyShichosonInfo As Framework.UI.JalnorexLabel
    Friend WithEvents picKyoShichosonInfo As Framework.UI.JalnorexPictureBox
    Friend WithEvents lblKyoShichosonInfo As Framework.UI.JalnorexLabel
    Friend WithEvents cboKyoShichoson As Framework.UI.JalnorexComboEditor
    Friend WithEvents shtKyoShichosonInfo As Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShichosonInyo))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection2 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.linMotoRight = New Framework.UI.JalnorexLine()
        Me.linMotoLeft = New Framework.UI.JalnorexLine()
        Me.linMotoTop = New Framework.UI.JalnorexLine()
        Me.dgdKyoShichosonInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKyoShichosonInfo = New Framework.UI.JalnorexSheetEx()
        Me.pnlKyuShichosonInfo = New Framework.UI.JalnorexGroupBox()
        Me.linSakiBottom = New Framework.UI.JalnorexLine()
        Me.linSakiRight = New Framework.UI.JalnorexLine()
        Me.linSakiLeft = New Framework.UI.JalnorexLine()
        Me.linSakiTop = New Framework.UI.JalnorexLine()
        Me.dgdKyuShichosonInfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKyuShichosonInfo = New Framework.UI.JalnorexSheetEx()
        Me.lblNkyShichosonInfo = New Framework.UI.JalnorexLabel()
        Me.btnAdd = New Framework.UI.JalnorexButton()
        Me.picKyoShichosonInfo = New Framework.UI.JalnorexPictureBox()
        Me.lblKyoShichosonInfo = New Framework.UI.JalnorexLabel()
        Me.cboKyoShichoson = New Framework.UI.JalnorexComboEditor()
        Me.linBottom = New Framework.UI.JalnorexLine()
        Me.dgdKyoShichosonInfo.SuspendLayout()
        CType(Me.shtKyoShichosonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlKyuShichosonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKyuShichosonInfo.SuspendLayout()
        Me.dgdKyuShichosonInfo.SuspendLayout()
        CType(Me.shtKyuShichosonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKyoShichoson, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F5KeyText = "ガイドより追加"
        Me.uclBaseFunction.SF1Enabled = False
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 4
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
        'linMotoRight
        '
        Me.linMotoRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMotoRight.Location = New System.Drawing.Point(382, 124)
        Me.linMotoRight.Name = "linMotoRight"
        Me.linMotoRight.Size = New System.Drawing.Size(1, 420)
        Me.linMotoRight.TabIndex = 1708
        Me.linMotoRight.TabStop = False
        '
        'linMotoLeft
        '
        Me.linMotoLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linMotoLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMotoLeft.Location = New System.Drawing.Point(32, 124)
        Me.linMotoLeft.Name = "linMotoLeft"
        Me.linMotoLeft.Size = New System.Drawing.Size(1, 420)
        Me.linMotoLeft.TabIndex = 1707
        Me.linMotoLeft.TabStop = False
        '
        'linMotoTop
        '
        Me.linMotoTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linMotoTop.Location = New System.Drawing.Point(32, 124)
        Me.linMotoTop.Name = "linMotoTop"
        Me.linMotoTop.Size = New System.Drawing.Size(351, 1)
        Me.linMotoTop.TabIndex = 1705
        Me.linMotoTop.TabStop = False
        '
        'dgdKyoShichosonInfo
        '
        Me.dgdKyoShichosonInfo.AllowTabsResize = False
        Me.dgdKyoShichosonInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKyoShichosonInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyoShichosonInfo.Controls.Add(Me.shtKyoShichosonInfo)
        Me.dgdKyoShichosonInfo.Location = New System.Drawing.Point(32, 124)
        Me.dgdKyoShichosonInfo.Name = "dgdKyoShichosonInfo"
        Me.dgdKyoShichosonInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyoShichosonInfo.ShowTabs = False
        Me.dgdKyoShichosonInfo.Size = New System.Drawing.Size(368, 420)
        Me.dgdKyoShichosonInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyoShichosonInfo.TabIndex = 1
        '
        'shtKyoShichosonInfo
        '
        Me.shtKyoShichosonInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKyoShichosonInfo.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtKyoShichosonInfo.Data = CType(resources.GetObject("shtKyoShichosonInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyoShichosonInfo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Virtual
        Me.shtKyoShichosonInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyoShichosonInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyoShichosonInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtKyoShichosonInfo.Name = "shtKyoShichosonInfo"
        Me.shtKyoShichosonInfo.Size = New System.Drawing.Size(351, 420)
        Me.shtKyoShichosonInfo.TabIndex = 1000
        Me.shtKyoShichosonInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnlKyuShichosonInfo
        '
        Me.pnlKyuShichosonInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlKyuShichosonInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.pnlKyuShichosonInfo.Controls.Add(Me.linSakiBottom)
        Me.pnlKyuShichosonInfo.Controls.Add(Me.linSakiRight)
        Me.pnlKyuShichosonInfo.Controls.Add(Me.linSakiLeft)
        Me.pnlKyuShichosonInfo.Controls.Add(Me.linSakiTop)
        Me.pnlKyuShichosonInfo.Controls.Add(Me.dgdKyuShichosonInfo)
        Me.pnlKyuShichosonInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlKyuShichosonInfo.ForeColor = System.Drawing.Color.Transparent
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.pnlKyuShichosonInfo.HeaderAppearance = Appearance3
        Me.pnlKyuShichosonInfo.Location = New System.Drawing.Point(488, 72)
        Me.pnlKyuShichosonInfo.Name = "pnlKyuShichosonInfo"
        Me.pnlKyuShichosonInfo.Size = New System.Drawing.Size(488, 480)
        Me.pnlKyuShichosonInfo.TabIndex = 3
        Me.pnlKyuShichosonInfo.Text = "給与計算　市町村情報"
        '
        'linSakiBottom
        '
        Me.linSakiBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linSakiBottom.Location = New System.Drawing.Point(40, 467)
        Me.linSakiBottom.Name = "linSakiBottom"
        Me.linSakiBottom.Size = New System.Drawing.Size(390, 1)
        Me.linSakiBottom.TabIndex = 2
        Me.linSakiBottom.TabStop = False
        '
        'linSakiRight
        '
        Me.linSakiRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linSakiRight.Location = New System.Drawing.Point(430, 48)
        Me.linSakiRight.Name = "linSakiRight"
        Me.linSakiRight.Size = New System.Drawing.Size(1, 416)
        Me.linSakiRight.TabIndex = 4
        Me.linSakiRight.TabStop = False
        '
        'linSakiLeft
        '
        Me.linSakiLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linSakiLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linSakiLeft.Location = New System.Drawing.Point(40, 48)
        Me.linSakiLeft.Name = "linSakiLeft"
        Me.linSakiLeft.Size = New System.Drawing.Size(1, 416)
        Me.linSakiLeft.TabIndex = 3
        Me.linSakiLeft.TabStop = False
        '
        'linSakiTop
        '
        Me.linSakiTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linSakiTop.Location = New System.Drawing.Point(40, 48)
        Me.linSakiTop.Name = "linSakiTop"
        Me.linSakiTop.Size = New System.Drawing.Size(391, 1)
        Me.linSakiTop.TabIndex = 1
        Me.linSakiTop.TabStop = False
        '
        'dgdKyuShichosonInfo
        '
        Me.dgdKyuShichosonInfo.AllowTabsResize = False
        Me.dgdKyuShichosonInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKyuShichosonInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyuShichosonInfo.Controls.Add(Me.shtKyuShichosonInfo)
        Me.dgdKyuShichosonInfo.Location = New System.Drawing.Point(40, 48)
        Me.dgdKyuShichosonInfo.Name = "dgdKyuShichosonInfo"
        Me.dgdKyuShichosonInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyuShichosonInfo.ShowTabs = False
        Me.dgdKyuShichosonInfo.Size = New System.Drawing.Size(408, 420)
        Me.dgdKyuShichosonInfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyuShichosonInfo.TabIndex = 3
        '
        'shtKyuShichosonInfo
        '
        Me.shtKyuShichosonInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKyuShichosonInfo.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtKyuShichosonInfo.Data = CType(resources.GetObject("shtKyuShichosonInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyuShichosonInfo.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Virtual
        Me.shtKyuShichosonInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyuShichosonInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyuShichosonInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtKyuShichosonInfo.Name = "shtKyuShichosonInfo"
        Me.shtKyuShichosonInfo.Size = New System.Drawing.Size(391, 420)
        Me.shtKyuShichosonInfo.TabIndex = 3
        Me.shtKyuShichosonInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblNkyShichosonInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblNkyShichosonInfo.Appearance = Appearance1
        Me.lblNkyShichosonInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNkyShichosonInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNkyShichosonInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblNkyShichosonInfo.Name = "lblNkyShichosonInfo"
        Me.lblNkyShichosonInfo.Size = New System.Drawing.Size(136, 24)
        Me.lblNkyShichosonInfo.TabIndex = 1703
        Me.lblNkyShichosonInfo.Text = "市町村登録・訂正"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(408, 304)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(72, 24)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "追加"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'picKyoShichosonInfo
        '
        Me.picKyoShichosonInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picKyoShichosonInfo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKyoShichosonInfo.Image = CType(resources.GetObject("picKyoShichosonInfo.Image"), Object)
        Me.picKyoShichosonInfo.Location = New System.Drawing.Point(16, 72)
        Me.picKyoShichosonInfo.MaintainAspectRatio = False
        Me.picKyoShichosonInfo.Name = "picKyoShichosonInfo"
        Me.picKyoShichosonInfo.Size = New System.Drawing.Size(472, 480)
        Me.picKyoShichosonInfo.TabIndex = 1
        '
        'lblKyoShichosonInfo
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKyoShichosonInfo.Appearance = Appearance2
        Me.lblKyoShichosonInfo.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblKyoShichosonInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyoShichosonInfo.Location = New System.Drawing.Point(32, 88)
        Me.lblKyoShichosonInfo.Name = "lblKyoShichosonInfo"
        Me.lblKyoShichosonInfo.Size = New System.Drawing.Size(216, 24)
        Me.lblKyoShichosonInfo.TabIndex = 1710
        Me.lblKyoShichosonInfo.Text = "共通ガイド　市町村情報　　都道府県："
        '
        'cboKyoShichoson
        '
        Me.cboKyoShichoson.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboKyoShichoson.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKyoShichoson.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKyoShichoson.Location = New System.Drawing.Point(248, 88)
        Me.cboKyoShichoson.MaxDropDownItems = 30
        Me.cboKyoShichoson.Name = "cboKyoShichoson"
        Me.cboKyoShichoson.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboKyoShichoson.Size = New System.Drawing.Size(136, 24)
        Me.cboKyoShichoson.TabIndex = 1
        Me.cboKyoShichoson.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboKyoShichoson.Value = ""
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linBottom.Location = New System.Drawing.Point(32, 543)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(351, 1)
        Me.linBottom.TabIndex = 1711
        Me.linBottom.TabStop = False
        '
        'frmNkyShichosonInyo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.cboKyoShichoson)
        Me.Controls.Add(Me.lblKyoShichosonInfo)
        Me.Controls.Add(Me.linMotoRight)
        Me.Controls.Add(Me.linMotoLeft)
        Me.Controls.Add(Me.linMotoTop)
        Me.Controls.Add(Me.dgdKyoShichosonInfo)
        Me.Controls.Add(Me.lblNkyShichosonInfo)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.pnlKyuShichosonInfo)
        Me.Controls.Add(Me.picKyoShichosonInfo)
        Me.Name = "frmNkyShichosonInyo"
        Me.Text = "市町村登録・訂正"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.picKyoShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.pnlKyuShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.lblNkyShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdKyoShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.linMotoTop, 0)
        Me.Controls.SetChildIndex(Me.linMotoLeft, 0)
        Me.Controls.SetChildIndex(Me.linMotoRight, 0)
        Me.Controls.SetChildIndex(Me.lblKyoShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.cboKyoShichoson, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.dgdKyoShichosonInfo.ResumeLayout(False)
        CType(Me.shtKyoShichosonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlKyuShichosonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKyuShichosonInfo.ResumeLayout(False)
        Me.dgdKyuShichosonInfo.ResumeLayout(False)
        CType(Me.shtKyuShichosonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKyoShichoson, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents shtKyuShichosonInfo As Framework.UI.JalnorexSheetEx
    Friend WithEvents linBottom As Framework.UI.JalnorexLine

End Class

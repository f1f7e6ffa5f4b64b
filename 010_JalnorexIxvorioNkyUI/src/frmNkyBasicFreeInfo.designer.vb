<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyBasicFreeInfo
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

    Friend WithEvents dgdFreeMedashiName As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents dgdFreeKomokuName As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents gpbFreeMidashiName As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbFreeKomokuName As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblFreeKoumokuInfo As Framework.UI.JalnorexLabel
    Friend WithEvents linMidasiBottom As Framework.UI.JalnorexLine
    Friend WithEvents linMidasiTop As Framework.UI.JalnorexLine
    Friend WithEvents linMidasiLeft As Framework.UI.JalnorexLine
    Friend WithEvents linMidasiRight As Framework.UI.JalnorexLine
    Friend WithEvents linKomokuTop As Framework.UI.JalnorexLine
    Friend WithEvents linKomokuRight As Framework.UI.JalnorexLine
    Friend WithEvents linKomokuLeft As Framework.UI.JalnorexLine
    Friend WithEvents linKomokuBottom As Framework.UI.JalnorexLine
    Friend WithEvents shtFreeMidashiName As Framework.UI.JalnorexSheetEx
    Friend WithEvents lblTeigakuGenzeiOutputName As Framework.UI.JalnorexLabel
    Friend WithEvents txtTeigakuGenzeiOutputName As Framework.UI.JalnorexTextEditor
    Friend WithEvents shtFreeKoumokuName As Framework.UI.JalnorexSheetEx

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyBasicFreeInfo))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection2 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblFreeKoumokuInfo = New Framework.UI.JalnorexLabel()
        Me.gpbFreeMidashiName = New Framework.UI.JalnorexGroupBox()
        Me.linMidasiRight = New Framework.UI.JalnorexLine()
        Me.linMidasiLeft = New Framework.UI.JalnorexLine()
        Me.linMidasiTop = New Framework.UI.JalnorexLine()
        Me.linMidasiBottom = New Framework.UI.JalnorexLine()
        Me.dgdFreeMedashiName = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtFreeMidashiName = New Framework.UI.JalnorexSheetEx()
        Me.gpbFreeKomokuName = New Framework.UI.JalnorexGroupBox()
        Me.linKomokuRight = New Framework.UI.JalnorexLine()
        Me.linKomokuLeft = New Framework.UI.JalnorexLine()
        Me.linKomokuBottom = New Framework.UI.JalnorexLine()
        Me.linKomokuTop = New Framework.UI.JalnorexLine()
        Me.dgdFreeKomokuName = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtFreeKoumokuName = New Framework.UI.JalnorexSheetEx()
        Me.lblTeigakuGenzeiOutputName = New Framework.UI.JalnorexLabel()
        Me.txtTeigakuGenzeiOutputName = New Framework.UI.JalnorexTextEditor()
        CType(Me.gpbFreeMidashiName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFreeMidashiName.SuspendLayout()
        Me.dgdFreeMedashiName.SuspendLayout()
        CType(Me.shtFreeMidashiName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbFreeKomokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbFreeKomokuName.SuspendLayout()
        Me.dgdFreeKomokuName.SuspendLayout()
        CType(Me.shtFreeKoumokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTeigakuGenzeiOutputName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 4
        '
        'lblFreeKoumokuInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblFreeKoumokuInfo.Appearance = Appearance1
        Me.lblFreeKoumokuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFreeKoumokuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblFreeKoumokuInfo.Name = "lblFreeKoumokuInfo"
        Me.lblFreeKoumokuInfo.Size = New System.Drawing.Size(112, 24)
        Me.lblFreeKoumokuInfo.TabIndex = 60
        Me.lblFreeKoumokuInfo.Text = "フリー項目情報"
        '
        'gpbFreeMidashiName
        '
        Me.gpbFreeMidashiName.Controls.Add(Me.linMidasiRight)
        Me.gpbFreeMidashiName.Controls.Add(Me.linMidasiLeft)
        Me.gpbFreeMidashiName.Controls.Add(Me.linMidasiTop)
        Me.gpbFreeMidashiName.Controls.Add(Me.linMidasiBottom)
        Me.gpbFreeMidashiName.Controls.Add(Me.dgdFreeMedashiName)
        Me.gpbFreeMidashiName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbFreeMidashiName.HeaderAppearance = Appearance7
        Me.gpbFreeMidashiName.Location = New System.Drawing.Point(48, 56)
        Me.gpbFreeMidashiName.Name = "gpbFreeMidashiName"
        Me.gpbFreeMidashiName.Size = New System.Drawing.Size(328, 312)
        Me.gpbFreeMidashiName.TabIndex = 1
        Me.gpbFreeMidashiName.Text = "フリー見出し情報"
        '
        'linMidasiRight
        '
        Me.linMidasiRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMidasiRight.Location = New System.Drawing.Point(309, 40)
        Me.linMidasiRight.Name = "linMidasiRight"
        Me.linMidasiRight.Size = New System.Drawing.Size(1, 120)
        Me.linMidasiRight.TabIndex = 5
        Me.linMidasiRight.TabStop = False
        '
        'linMidasiLeft
        '
        Me.linMidasiLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linMidasiLeft.Location = New System.Drawing.Point(16, 40)
        Me.linMidasiLeft.Name = "linMidasiLeft"
        Me.linMidasiLeft.Size = New System.Drawing.Size(1, 120)
        Me.linMidasiLeft.TabIndex = 4
        Me.linMidasiLeft.TabStop = False
        '
        'linMidasiTop
        '
        Me.linMidasiTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Me.linMidasiTop.Location = New System.Drawing.Point(16, 40)
        Me.linMidasiTop.Name = "linMidasiTop"
        Me.linMidasiTop.Size = New System.Drawing.Size(294, 1)
        Me.linMidasiTop.TabIndex = 3
        Me.linMidasiTop.TabStop = False
        '
        'linMidasiBottom
        '
        Me.linMidasiBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Me.linMidasiBottom.Location = New System.Drawing.Point(16, 159)
        Me.linMidasiBottom.Name = "linMidasiBottom"
        Me.linMidasiBottom.Size = New System.Drawing.Size(294, 1)
        Me.linMidasiBottom.TabIndex = 2
        Me.linMidasiBottom.TabStop = False
        '
        'dgdFreeMedashiName
        '
        Me.dgdFreeMedashiName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdFreeMedashiName.Controls.Add(Me.shtFreeMidashiName)
        Me.dgdFreeMedashiName.KeepHighlighted = False
        Me.dgdFreeMedashiName.Location = New System.Drawing.Point(16, 40)
        Me.dgdFreeMedashiName.Name = "dgdFreeMedashiName"
        Me.dgdFreeMedashiName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdFreeMedashiName.ShowTabs = False
        Me.dgdFreeMedashiName.Size = New System.Drawing.Size(294, 120)
        Me.dgdFreeMedashiName.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdFreeMedashiName.TabIndex = 1
        '
        'shtFreeMidashiName
        '
        Me.shtFreeMidashiName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtFreeMidashiName.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtFreeMidashiName.Data = CType(resources.GetObject("shtFreeMidashiName.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtFreeMidashiName.EnterMoveDirection = Framework.UI.JalnorexSheetEx.Direction.Down
        Me.shtFreeMidashiName.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Default
        Me.shtFreeMidashiName.HoldBackColor = System.Drawing.Color.Empty
        Me.shtFreeMidashiName.HoldForeColor = System.Drawing.Color.Empty
        Me.shtFreeMidashiName.Location = New System.Drawing.Point(0, 0)
        Me.shtFreeMidashiName.Name = "shtFreeMidashiName"
        Me.shtFreeMidashiName.Size = New System.Drawing.Size(294, 120)
        Me.shtFreeMidashiName.TabIndex = 1
        Me.shtFreeMidashiName.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'gpbFreeKomokuName
        '
        Me.gpbFreeKomokuName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.gpbFreeKomokuName.Controls.Add(Me.linKomokuRight)
        Me.gpbFreeKomokuName.Controls.Add(Me.linKomokuLeft)
        Me.gpbFreeKomokuName.Controls.Add(Me.linKomokuBottom)
        Me.gpbFreeKomokuName.Controls.Add(Me.linKomokuTop)
        Me.gpbFreeKomokuName.Controls.Add(Me.dgdFreeKomokuName)
        Me.gpbFreeKomokuName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance8.ForeColor = System.Drawing.Color.Blue
        Me.gpbFreeKomokuName.HeaderAppearance = Appearance8
        Me.gpbFreeKomokuName.Location = New System.Drawing.Point(400, 56)
        Me.gpbFreeKomokuName.Name = "gpbFreeKomokuName"
        Me.gpbFreeKomokuName.Size = New System.Drawing.Size(352, 312)
        Me.gpbFreeKomokuName.TabIndex = 2
        Me.gpbFreeKomokuName.Text = "フリー項目情報"
        '
        'linKomokuRight
        '
        Me.linKomokuRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.linKomokuRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKomokuRight.Location = New System.Drawing.Point(309, 40)
        Me.linKomokuRight.Name = "linKomokuRight"
        Me.linKomokuRight.Size = New System.Drawing.Size(1, 220)
        Me.linKomokuRight.TabIndex = 6
        Me.linKomokuRight.TabStop = False
        '
        'linKomokuLeft
        '
        Me.linKomokuLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.linKomokuLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKomokuLeft.Location = New System.Drawing.Point(16, 40)
        Me.linKomokuLeft.Name = "linKomokuLeft"
        Me.linKomokuLeft.Size = New System.Drawing.Size(1, 220)
        Me.linKomokuLeft.TabIndex = 5
        Me.linKomokuLeft.TabStop = False
        '
        'linKomokuBottom
        '
        Me.linKomokuBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.linKomokuBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Me.linKomokuBottom.Location = New System.Drawing.Point(16, 259)
        Me.linKomokuBottom.Name = "linKomokuBottom"
        Me.linKomokuBottom.Size = New System.Drawing.Size(294, 1)
        Me.linKomokuBottom.TabIndex = 4
        Me.linKomokuBottom.TabStop = False
        '
        'linKomokuTop
        '
        Me.linKomokuTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizonal
        Me.linKomokuTop.Location = New System.Drawing.Point(16, 40)
        Me.linKomokuTop.Name = "linKomokuTop"
        Me.linKomokuTop.Size = New System.Drawing.Size(294, 1)
        Me.linKomokuTop.TabIndex = 3
        Me.linKomokuTop.TabStop = False
        '
        'dgdFreeKomokuName
        '
        Me.dgdFreeKomokuName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdFreeKomokuName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdFreeKomokuName.Controls.Add(Me.shtFreeKoumokuName)
        Me.dgdFreeKomokuName.KeepHighlighted = False
        Me.dgdFreeKomokuName.Location = New System.Drawing.Point(16, 40)
        Me.dgdFreeKomokuName.Name = "dgdFreeKomokuName"
        Me.dgdFreeKomokuName.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdFreeKomokuName.ShowTabs = False
        Me.dgdFreeKomokuName.Size = New System.Drawing.Size(311, 220)
        Me.dgdFreeKomokuName.TabFont = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdFreeKomokuName.TabIndex = 2
        '
        'shtFreeKoumokuName
        '
        Me.shtFreeKoumokuName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtFreeKoumokuName.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtFreeKoumokuName.Data = CType(resources.GetObject("shtFreeKoumokuName.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtFreeKoumokuName.EnterMoveDirection = Framework.UI.JalnorexSheetEx.Direction.Down
        Me.shtFreeKoumokuName.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Default
        Me.shtFreeKoumokuName.HoldBackColor = System.Drawing.Color.Empty
        Me.shtFreeKoumokuName.HoldForeColor = System.Drawing.Color.Empty
        Me.shtFreeKoumokuName.Location = New System.Drawing.Point(0, 0)
        Me.shtFreeKoumokuName.Name = "shtFreeKoumokuName"
        Me.shtFreeKoumokuName.Size = New System.Drawing.Size(294, 220)
        Me.shtFreeKoumokuName.TabIndex = 2
        Me.shtFreeKoumokuName.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblTeigakuGenzeiOutputName
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTeigakuGenzeiOutputName.Appearance = Appearance2
        Me.lblTeigakuGenzeiOutputName.AutoSize = True
        Me.lblTeigakuGenzeiOutputName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeigakuGenzeiOutputName.JustifyFull = True
        Me.lblTeigakuGenzeiOutputName.Location = New System.Drawing.Point(64, 401)
        Me.lblTeigakuGenzeiOutputName.Name = "lblTeigakuGenzeiOutputName"
        Me.lblTeigakuGenzeiOutputName.Size = New System.Drawing.Size(165, 15)
        Me.lblTeigakuGenzeiOutputName.TabIndex = 103
        Me.lblTeigakuGenzeiOutputName.Text = "月次減税額・明細出力名称："
        '
        'txtTeigakuGenzeiOutputName
        '
        Me.txtTeigakuGenzeiOutputName.ControlEffect = GrapeCity.Win.Input.ControlEffect.[Custom]
        Me.txtTeigakuGenzeiOutputName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Always, System.Windows.Forms.FlatStyle.System)
        Me.txtTeigakuGenzeiOutputName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTeigakuGenzeiOutputName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTeigakuGenzeiOutputName.Location = New System.Drawing.Point(235, 394)
        Me.txtTeigakuGenzeiOutputName.MaxLength = 10
        Me.txtTeigakuGenzeiOutputName.Name = "txtTeigakuGenzeiOutputName"
        Me.txtTeigakuGenzeiOutputName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PrevControl})
        Me.txtTeigakuGenzeiOutputName.Size = New System.Drawing.Size(96, 24)
        Me.txtTeigakuGenzeiOutputName.TabIndex = 3
        Me.txtTeigakuGenzeiOutputName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'frmNkyBasicFreeInfo
        '
        Me.Controls.Add(Me.txtTeigakuGenzeiOutputName)
        Me.Controls.Add(Me.lblTeigakuGenzeiOutputName)
        Me.Controls.Add(Me.gpbFreeKomokuName)
        Me.Controls.Add(Me.gpbFreeMidashiName)
        Me.Controls.Add(Me.lblFreeKoumokuInfo)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.Name = "frmNkyBasicFreeInfo"
        Me.Controls.SetChildIndex(Me.lblFreeKoumokuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbFreeMidashiName, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.gpbFreeKomokuName, 0)
        Me.Controls.SetChildIndex(Me.lblTeigakuGenzeiOutputName, 0)
        Me.Controls.SetChildIndex(Me.txtTeigakuGenzeiOutputName, 0)
        CType(Me.gpbFreeMidashiName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFreeMidashiName.ResumeLayout(False)
        Me.dgdFreeMedashiName.ResumeLayout(False)
        CType(Me.shtFreeMidashiName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbFreeKomokuName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbFreeKomokuName.ResumeLayout(False)
        Me.dgdFreeKomokuName.ResumeLayout(False)
        CType(Me.shtFreeKoumokuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTeigakuGenzeiOutputName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

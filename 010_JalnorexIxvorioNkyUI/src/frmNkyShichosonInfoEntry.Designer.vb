Partial Class frmNkyShichosonInfoEntry
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents linTop As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linLeft As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linRight As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents linBottom As Jalnorex.Ixvorio.Framework.UI.JalnorexLine
    Friend WithEvents lblShichosonInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents dgdShichosonnfo As GrapeCity.Win.ElTabelle.WorkBook
    Friend WithEvents btnShikuchosonInyo As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents shtShichosonInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShichosonInfoEntry))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim shtShichosonInfo_CustomToolTipInfo As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Me.lblShichosonInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdShichosonnfo = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShichosonInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.linTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.btnShikuchosonInyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.dgdShichosonnfo.SuspendLayout()
        CType(Me.shtShichosonInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F5KeyText = "引用"
        Me.uclBaseFunction.F6KeyText = "行追加"
        Me.uclBaseFunction.F7KeyText = "行挿入"
        Me.uclBaseFunction.F8KeyText = "行削除"
        Me.uclBaseFunction.F9KeyText = "ﾌﾟﾚﾋﾞｭｰ"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 2
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'lblShichosonInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblShichosonInfo.Appearance = Appearance1
        Me.lblShichosonInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblShichosonInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShichosonInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblShichosonInfo.Name = "lblShichosonInfo"
        Me.lblShichosonInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblShichosonInfo.TabIndex = 10
        Me.lblShichosonInfo.Text = "市町村情報登録・訂正"
        '
        'dgdShichosonnfo
        '
        Me.dgdShichosonnfo.AllowTabsResize = False
        Me.dgdShichosonnfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdShichosonnfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShichosonnfo.Controls.Add(Me.shtShichosonInfo)
        Me.dgdShichosonnfo.Location = New System.Drawing.Point(16, 122)
        Me.dgdShichosonnfo.Name = "dgdShichosonnfo"
        Me.dgdShichosonnfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShichosonnfo.ShowTabs = False
        Me.dgdShichosonnfo.Size = New System.Drawing.Size(912, 420)
        Me.dgdShichosonnfo.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShichosonnfo.TabIndex = 1
        '
        'shtShichosonInfo
        '
        Me.shtShichosonInfo.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShichosonInfo.CustomToolTipInfo = shtShichosonInfo_CustomToolTipInfo
        Me.shtShichosonInfo.Data = CType(resources.GetObject("shtShichosonInfo.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShichosonInfo.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.StandardGuide
        Me.shtShichosonInfo.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShichosonInfo.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShichosonInfo.Location = New System.Drawing.Point(0, 0)
        Me.shtShichosonInfo.Name = "shtShichosonInfo"
        Me.shtShichosonInfo.Size = New System.Drawing.Size(895, 420)
        Me.shtShichosonInfo.TabIndex = 1
        Me.shtShichosonInfo.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'linTop
        '
        Me.linTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linTop.Location = New System.Drawing.Point(16, 122)
        Me.linTop.Name = "linTop"
        Me.linTop.Size = New System.Drawing.Size(895, 1)
        Me.linTop.TabIndex = 13
        Me.linTop.TabStop = False
        '
        'linLeft
        '
        Me.linLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VirticalLine
        Me.linLeft.Location = New System.Drawing.Point(16, 122)
        Me.linLeft.Name = "linLeft"
        Me.linLeft.Size = New System.Drawing.Size(1, 420)
        Me.linLeft.TabIndex = 14
        Me.linLeft.TabStop = False
        '
        'linRight
        '
        Me.linRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.VirticalLine
        Me.linRight.Location = New System.Drawing.Point(910, 122)
        Me.linRight.Name = "linRight"
        Me.linRight.Size = New System.Drawing.Size(1, 420)
        Me.linRight.TabIndex = 15
        Me.linRight.TabStop = False
        '
        'linBottom
        '
        Me.linBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.HorizonLine
        Me.linBottom.Location = New System.Drawing.Point(16, 541)
        Me.linBottom.Name = "linBottom"
        Me.linBottom.Size = New System.Drawing.Size(895, 1)
        Me.linBottom.TabIndex = 16
        Me.linBottom.TabStop = False
        '
        'btnShikuchosonInyo
        '
        Me.btnShikuchosonInyo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShikuchosonInyo.ExecuteEnterClick = False
        Me.btnShikuchosonInyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShikuchosonInyo.Location = New System.Drawing.Point(15, 76)
        Me.btnShikuchosonInyo.MoveShiftEnter = True
        Me.btnShikuchosonInyo.Name = "btnShikuchosonInyo"
        Me.btnShikuchosonInyo.Size = New System.Drawing.Size(129, 40)
        Me.btnShikuchosonInyo.TabIndex = 0
        Me.btnShikuchosonInyo.Text = "F5：市町村コードを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "共通ガイドから引用"
        Me.btnShikuchosonInyo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyShichosonInfoEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.btnShikuchosonInyo)
        Me.Controls.Add(Me.linBottom)
        Me.Controls.Add(Me.linRight)
        Me.Controls.Add(Me.linLeft)
        Me.Controls.Add(Me.linTop)
        Me.Controls.Add(Me.dgdShichosonnfo)
        Me.Controls.Add(Me.lblShichosonInfo)
        Me.Name = "frmNkyShichosonInfoEntry"
        Me.Text = "市町村情報登録・訂正"
        Me.Controls.SetChildIndex(Me.lblShichosonInfo, 0)
        Me.Controls.SetChildIndex(Me.dgdShichosonnfo, 0)
        Me.Controls.SetChildIndex(Me.linTop, 0)
        Me.Controls.SetChildIndex(Me.linLeft, 0)
        Me.Controls.SetChildIndex(Me.linRight, 0)
        Me.Controls.SetChildIndex(Me.linBottom, 0)
        Me.Controls.SetChildIndex(Me.btnShikuchosonInyo, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.dgdShichosonnfo.ResumeLayout(False)
        CType(Me.shtShichosonInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

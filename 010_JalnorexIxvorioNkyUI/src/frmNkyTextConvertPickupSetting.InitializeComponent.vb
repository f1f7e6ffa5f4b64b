#Region " Imports句 "


Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.UIUtility
Imports GrapeCity.Win.Input
Imports CommonComboEditor = Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
Imports CommonSheet = Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx

#End Region

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region " Windows フォーム デザイナで生成されたコード "

    ''' <summary>
    ''' デザイナ サポートに必要なメソッドです。このメソッドの内容を 
    ''' コード エディタを使用して変更しないでください。
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection2 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim SheetToolTipDataCollection3 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim SheetToolTipDataCollection4 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim SheetToolTipDataCollection5 As Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection = New Jalnorex.Ixvorio.Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyTextConvertPickupSetting))
        Me.cboDataList = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblDataList = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlPickupSetting = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.linDataKomokuRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linDataKomokuLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linDataKomokuBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linDataKomokuTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.btnAllClear = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnDelete = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblDataKomoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.dgdDataItem = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtDataItem = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.lblShainMst = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKyuyoMst = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKyuyoData = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoData = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnAdd = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.dgdShainMst = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShainMst = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.dgdKyuyoMst = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKyuyoMst = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.dgdKyuyoData = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtKyuyoData = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.dgdShoyoData = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtShoyoData = New Jalnorex.Ixvorio.Framework.UI.JalnorexSheetEx()
        Me.linShainMstTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShainMstBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoMstTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoDataTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShoyoDataTop = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoMstBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoDataBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShoyoDataBottom = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShainMstLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoDataLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoMstLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShoyoDataLeft = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShainMstRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoMstRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linShoyoDataRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.linKyuyoDataRight = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
        Me.picPickupSetting = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.JalnorexComboEditor1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexComboEditor3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexComboEditor2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.JalnorexComboEditor4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        CType(Me.cboDataList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPickupSetting.SuspendLayout()
        Me.dgdDataItem.SuspendLayout()
        CType(Me.shtDataItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdShainMst.SuspendLayout()
        CType(Me.shtShainMst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdKyuyoMst.SuspendLayout()
        CType(Me.shtKyuyoMst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdKyuyoData.SuspendLayout()
        CType(Me.shtKyuyoData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dgdShoyoData.SuspendLayout()
        CType(Me.shtShoyoData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexComboEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexComboEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F12KeyText = "閉じる"
        Me.uclBaseFunction.F8KeyText = "ﾘｽﾄ削除"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 14
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'cboDataList
        '
        Me.cboDataList.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboDataList.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboDataList.Location = New System.Drawing.Point(136, 40)
        Me.cboDataList.MaxLength = 40
        Me.cboDataList.Name = "cboDataList"
        Me.cboDataList.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboDataList.Size = New System.Drawing.Size(304, 24)
        Me.cboDataList.TabIndex = 1
        Me.cboDataList.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboDataList.Value = ""
        '
        'lblDataList
        '
        appearance21.TextVAlignAsString = "Middle"
        Me.lblDataList.Appearance = appearance21
        Me.lblDataList.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataList.JustifyFull = True
        Me.lblDataList.Location = New System.Drawing.Point(24, 40)
        Me.lblDataList.Name = "lblDataList"
        Me.lblDataList.Size = New System.Drawing.Size(104, 24)
        Me.lblDataList.TabIndex = 1713
        Me.lblDataList.Text = "データリスト："
        '
        'pnlPickupSetting
        '
        Me.pnlPickupSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlPickupSetting.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.pnlPickupSetting.Controls.Add(Me.linDataKomokuRight)
        Me.pnlPickupSetting.Controls.Add(Me.linDataKomokuLeft)
        Me.pnlPickupSetting.Controls.Add(Me.linDataKomokuBottom)
        Me.pnlPickupSetting.Controls.Add(Me.linDataKomokuTop)
        Me.pnlPickupSetting.Controls.Add(Me.btnAllClear)
        Me.pnlPickupSetting.Controls.Add(Me.btnDelete)
        Me.pnlPickupSetting.Controls.Add(Me.lblDataKomoku)
        Me.pnlPickupSetting.Controls.Add(Me.dgdDataItem)
        Me.pnlPickupSetting.ForeColor = System.Drawing.Color.Transparent
        Me.pnlPickupSetting.Location = New System.Drawing.Point(704, 72)
        Me.pnlPickupSetting.Name = "pnlPickupSetting"
        Me.pnlPickupSetting.Size = New System.Drawing.Size(280, 488)
        Me.pnlPickupSetting.TabIndex = 100
        '
        'linDataKomokuRight
        '
        Me.linDataKomokuRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linDataKomokuRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linDataKomokuRight.Location = New System.Drawing.Point(252, 40)
        Me.linDataKomokuRight.Name = "linDataKomokuRight"
        Me.linDataKomokuRight.Size = New System.Drawing.Size(1, 396)
        Me.linDataKomokuRight.TabIndex = 1738
        Me.linDataKomokuRight.TabStop = False
        '
        'linDataKomokuLeft
        '
        Me.linDataKomokuLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linDataKomokuLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linDataKomokuLeft.Location = New System.Drawing.Point(8, 40)
        Me.linDataKomokuLeft.Name = "linDataKomokuLeft"
        Me.linDataKomokuLeft.Size = New System.Drawing.Size(1, 400)
        Me.linDataKomokuLeft.TabIndex = 1737
        Me.linDataKomokuLeft.TabStop = False
        '
        'linDataKomokuBottom
        '
        Me.linDataKomokuBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linDataKomokuBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linDataKomokuBottom.Location = New System.Drawing.Point(8, 440)
        Me.linDataKomokuBottom.Name = "linDataKomokuBottom"
        Me.linDataKomokuBottom.Size = New System.Drawing.Size(245, 1)
        Me.linDataKomokuBottom.TabIndex = 1733
        Me.linDataKomokuBottom.TabStop = False
        '
        'linDataKomokuTop
        '
        Me.linDataKomokuTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linDataKomokuTop.Location = New System.Drawing.Point(8, 40)
        Me.linDataKomokuTop.Name = "linDataKomokuTop"
        Me.linDataKomokuTop.Size = New System.Drawing.Size(245, 1)
        Me.linDataKomokuTop.TabIndex = 1730
        Me.linDataKomokuTop.TabStop = False
        '
        'btnAllClear
        '
        Me.btnAllClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        appearance22.ForeColor = System.Drawing.Color.Black
        Me.btnAllClear.Appearance = appearance22
        Me.btnAllClear.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAllClear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAllClear.Location = New System.Drawing.Point(152, 448)
        Me.btnAllClear.Name = "btnAllClear"
        Me.btnAllClear.Size = New System.Drawing.Size(80, 32)
        Me.btnAllClear.TabIndex = 13
        Me.btnAllClear.Text = "全クリア"
        Me.btnAllClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        appearance23.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Appearance = appearance23
        Me.btnDelete.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnDelete.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(48, 448)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(80, 32)
        Me.btnDelete.TabIndex = 12
        Me.btnDelete.Text = "削除"
        Me.btnDelete.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblDataKomoku
        '
        appearance24.ForeColor = System.Drawing.Color.Black
        appearance24.TextVAlignAsString = "Middle"
        Me.lblDataKomoku.Appearance = appearance24
        Me.lblDataKomoku.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDataKomoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataKomoku.JustifyFull = True
        Me.lblDataKomoku.Location = New System.Drawing.Point(8, 8)
        Me.lblDataKomoku.Name = "lblDataKomoku"
        Me.lblDataKomoku.Size = New System.Drawing.Size(88, 24)
        Me.lblDataKomoku.TabIndex = 1719
        Me.lblDataKomoku.Text = "データ項目"
        '
        'dgdDataItem
        '
        Me.dgdDataItem.AllowTabsResize = False
        Me.dgdDataItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdDataItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdDataItem.Controls.Add(Me.shtDataItem)
        Me.dgdDataItem.KeepHighlighted = False
        Me.dgdDataItem.Location = New System.Drawing.Point(8, 40)
        Me.dgdDataItem.Name = "dgdDataItem"
        Me.dgdDataItem.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdDataItem.ShowTabs = False
        Me.dgdDataItem.Size = New System.Drawing.Size(262, 400)
        Me.dgdDataItem.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdDataItem.TabIndex = 11
        '
        'shtDataItem
        '
        Me.shtDataItem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtDataItem.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtDataItem.Data = CType(resources.GetObject("shtDataItem.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtDataItem.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.srchHelp
        Me.shtDataItem.HoldBackColor = System.Drawing.Color.Empty
        Me.shtDataItem.HoldForeColor = System.Drawing.Color.Empty
        Me.shtDataItem.Location = New System.Drawing.Point(0, 0)
        Me.shtDataItem.Name = "shtDataItem"
        Me.shtDataItem.Size = New System.Drawing.Size(245, 400)
        Me.shtDataItem.TabIndex = 11
        Me.shtDataItem.ToolTipDisplayPositionLowerRate = System.Decimal.Zero
        '
        'lblShainMst
        '
        appearance25.TextVAlignAsString = "Middle"
        Me.lblShainMst.Appearance = appearance25
        Me.lblShainMst.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblShainMst.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainMst.JustifyFull = True
        Me.lblShainMst.Location = New System.Drawing.Point(48, 80)
        Me.lblShainMst.Name = "lblShainMst"
        Me.lblShainMst.Size = New System.Drawing.Size(112, 24)
        Me.lblShainMst.TabIndex = 1717
        Me.lblShainMst.Text = "①社員情報"
        '
        'lblKyuyoMst
        '
        appearance26.TextVAlignAsString = "Middle"
        Me.lblKyuyoMst.Appearance = appearance26
        Me.lblKyuyoMst.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblKyuyoMst.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoMst.JustifyFull = True
        Me.lblKyuyoMst.Location = New System.Drawing.Point(328, 80)
        Me.lblKyuyoMst.Name = "lblKyuyoMst"
        Me.lblKyuyoMst.Size = New System.Drawing.Size(112, 24)
        Me.lblKyuyoMst.TabIndex = 1718
        Me.lblKyuyoMst.Text = "②給与情報"
        '
        'lblKyuyoData
        '
        appearance27.TextVAlignAsString = "Middle"
        Me.lblKyuyoData.Appearance = appearance27
        Me.lblKyuyoData.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblKyuyoData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoData.JustifyFull = True
        Me.lblKyuyoData.Location = New System.Drawing.Point(48, 320)
        Me.lblKyuyoData.Name = "lblKyuyoData"
        Me.lblKyuyoData.Size = New System.Drawing.Size(112, 24)
        Me.lblKyuyoData.TabIndex = 1719
        Me.lblKyuyoData.Text = "③給与明細"
        '
        'lblShoyoData
        '
        appearance28.TextVAlignAsString = "Middle"
        Me.lblShoyoData.Appearance = appearance28
        Me.lblShoyoData.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Me.lblShoyoData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoData.JustifyFull = True
        Me.lblShoyoData.Location = New System.Drawing.Point(328, 320)
        Me.lblShoyoData.Name = "lblShoyoData"
        Me.lblShoyoData.Size = New System.Drawing.Size(112, 24)
        Me.lblShoyoData.TabIndex = 1720
        Me.lblShoyoData.Text = "④賞与明細"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnAdd.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAdd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(608, 304)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 32)
        Me.btnAdd.TabIndex = 10
        Me.btnAdd.Text = "追加"
        Me.btnAdd.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'dgdShainMst
        '
        Me.dgdShainMst.AllowTabsResize = False
        Me.dgdShainMst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShainMst.Controls.Add(Me.shtShainMst)
        Me.dgdShainMst.KeepHighlighted = False
        Me.dgdShainMst.Location = New System.Drawing.Point(48, 112)
        Me.dgdShainMst.Name = "dgdShainMst"
        Me.dgdShainMst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShainMst.ShowTabs = False
        Me.dgdShainMst.Size = New System.Drawing.Size(262, 200)
        Me.dgdShainMst.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShainMst.TabIndex = 3
        '
        'shtShainMst
        '
        Me.shtShainMst.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShainMst.CustomToolTipInfo = SheetToolTipDataCollection2
        Me.shtShainMst.Data = CType(resources.GetObject("shtShainMst.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShainMst.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.srchHelp
        Me.shtShainMst.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShainMst.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShainMst.Location = New System.Drawing.Point(0, 0)
        Me.shtShainMst.Name = "shtShainMst"
        Me.shtShainMst.Size = New System.Drawing.Size(245, 200)
        Me.shtShainMst.TabIndex = 3
        Me.shtShainMst.ToolTipDisplayPositionLowerRate = System.Decimal.Zero
        '
        'dgdKyuyoMst
        '
        Me.dgdKyuyoMst.AllowTabsResize = False
        Me.dgdKyuyoMst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyuyoMst.Controls.Add(Me.shtKyuyoMst)
        Me.dgdKyuyoMst.KeepHighlighted = False
        Me.dgdKyuyoMst.Location = New System.Drawing.Point(328, 112)
        Me.dgdKyuyoMst.Name = "dgdKyuyoMst"
        Me.dgdKyuyoMst.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyuyoMst.ShowTabs = False
        Me.dgdKyuyoMst.Size = New System.Drawing.Size(262, 200)
        Me.dgdKyuyoMst.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyuyoMst.TabIndex = 5
        '
        'shtKyuyoMst
        '
        Me.shtKyuyoMst.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKyuyoMst.CustomToolTipInfo = SheetToolTipDataCollection3
        Me.shtKyuyoMst.Data = CType(resources.GetObject("shtKyuyoMst.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyuyoMst.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.srchHelp
        Me.shtKyuyoMst.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyuyoMst.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyuyoMst.Location = New System.Drawing.Point(0, 0)
        Me.shtKyuyoMst.Name = "shtKyuyoMst"
        Me.shtKyuyoMst.Size = New System.Drawing.Size(245, 200)
        Me.shtKyuyoMst.TabIndex = 5
        Me.shtKyuyoMst.ToolTipDisplayPositionLowerRate = System.Decimal.Zero
        '
        'dgdKyuyoData
        '
        Me.dgdKyuyoData.AllowTabsResize = False
        Me.dgdKyuyoData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdKyuyoData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdKyuyoData.Controls.Add(Me.shtKyuyoData)
        Me.dgdKyuyoData.KeepHighlighted = False
        Me.dgdKyuyoData.Location = New System.Drawing.Point(48, 352)
        Me.dgdKyuyoData.Name = "dgdKyuyoData"
        Me.dgdKyuyoData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdKyuyoData.ShowTabs = False
        Me.dgdKyuyoData.Size = New System.Drawing.Size(262, 200)
        Me.dgdKyuyoData.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdKyuyoData.TabIndex = 7
        '
        'shtKyuyoData
        '
        Me.shtKyuyoData.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtKyuyoData.CustomToolTipInfo = SheetToolTipDataCollection4
        Me.shtKyuyoData.Data = CType(resources.GetObject("shtKyuyoData.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtKyuyoData.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.srchHelp
        Me.shtKyuyoData.HoldBackColor = System.Drawing.Color.Empty
        Me.shtKyuyoData.HoldForeColor = System.Drawing.Color.Empty
        Me.shtKyuyoData.Location = New System.Drawing.Point(0, 0)
        Me.shtKyuyoData.Name = "shtKyuyoData"
        Me.shtKyuyoData.Size = New System.Drawing.Size(245, 200)
        Me.shtKyuyoData.TabIndex = 7
        Me.shtKyuyoData.ToolTipDisplayPositionLowerRate = System.Decimal.Zero
        '
        'dgdShoyoData
        '
        Me.dgdShoyoData.AllowTabsResize = False
        Me.dgdShoyoData.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgdShoyoData.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdShoyoData.Controls.Add(Me.shtShoyoData)
        Me.dgdShoyoData.KeepHighlighted = False
        Me.dgdShoyoData.Location = New System.Drawing.Point(328, 352)
        Me.dgdShoyoData.Name = "dgdShoyoData"
        Me.dgdShoyoData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgdShoyoData.ShowTabs = False
        Me.dgdShoyoData.Size = New System.Drawing.Size(262, 200)
        Me.dgdShoyoData.TabFont = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgdShoyoData.TabIndex = 9
        '
        'shtShoyoData
        '
        Me.shtShoyoData.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtShoyoData.CustomToolTipInfo = SheetToolTipDataCollection5
        Me.shtShoyoData.Data = CType(resources.GetObject("shtShoyoData.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtShoyoData.HelpKind = Jalnorex.Ixvorio.Framework.Data.FwkConst.SheetHelpKind.srchHelp
        Me.shtShoyoData.HoldBackColor = System.Drawing.Color.Empty
        Me.shtShoyoData.HoldForeColor = System.Drawing.Color.Empty
        Me.shtShoyoData.Location = New System.Drawing.Point(0, 0)
        Me.shtShoyoData.Name = "shtShoyoData"
        Me.shtShoyoData.Size = New System.Drawing.Size(245, 200)
        Me.shtShoyoData.TabIndex = 9
        Me.shtShoyoData.ToolTipDisplayPositionLowerRate = System.Decimal.Zero
        '
        'linShainMstTop
        '
        Me.linShainMstTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShainMstTop.Location = New System.Drawing.Point(48, 112)
        Me.linShainMstTop.Name = "linShainMstTop"
        Me.linShainMstTop.Size = New System.Drawing.Size(245, 1)
        Me.linShainMstTop.TabIndex = 1725
        Me.linShainMstTop.TabStop = False
        '
        'linShainMstBottom
        '
        Me.linShainMstBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShainMstBottom.Location = New System.Drawing.Point(48, 312)
        Me.linShainMstBottom.Name = "linShainMstBottom"
        Me.linShainMstBottom.Size = New System.Drawing.Size(245, 1)
        Me.linShainMstBottom.TabIndex = 1726
        Me.linShainMstBottom.TabStop = False
        '
        'linKyuyoMstTop
        '
        Me.linKyuyoMstTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKyuyoMstTop.Location = New System.Drawing.Point(328, 112)
        Me.linKyuyoMstTop.Name = "linKyuyoMstTop"
        Me.linKyuyoMstTop.Size = New System.Drawing.Size(245, 1)
        Me.linKyuyoMstTop.TabIndex = 1727
        Me.linKyuyoMstTop.TabStop = False
        '
        'linKyuyoDataTop
        '
        Me.linKyuyoDataTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKyuyoDataTop.Location = New System.Drawing.Point(48, 352)
        Me.linKyuyoDataTop.Name = "linKyuyoDataTop"
        Me.linKyuyoDataTop.Size = New System.Drawing.Size(245, 1)
        Me.linKyuyoDataTop.TabIndex = 1728
        Me.linKyuyoDataTop.TabStop = False
        '
        'linShoyoDataTop
        '
        Me.linShoyoDataTop.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShoyoDataTop.Location = New System.Drawing.Point(328, 352)
        Me.linShoyoDataTop.Name = "linShoyoDataTop"
        Me.linShoyoDataTop.Size = New System.Drawing.Size(245, 1)
        Me.linShoyoDataTop.TabIndex = 1729
        Me.linShoyoDataTop.TabStop = False
        '
        'linKyuyoMstBottom
        '
        Me.linKyuyoMstBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKyuyoMstBottom.Location = New System.Drawing.Point(328, 312)
        Me.linKyuyoMstBottom.Name = "linKyuyoMstBottom"
        Me.linKyuyoMstBottom.Size = New System.Drawing.Size(245, 1)
        Me.linKyuyoMstBottom.TabIndex = 1730
        Me.linKyuyoMstBottom.TabStop = False
        '
        'linKyuyoDataBottom
        '
        Me.linKyuyoDataBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linKyuyoDataBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linKyuyoDataBottom.Location = New System.Drawing.Point(48, 552)
        Me.linKyuyoDataBottom.Name = "linKyuyoDataBottom"
        Me.linKyuyoDataBottom.Size = New System.Drawing.Size(245, 1)
        Me.linKyuyoDataBottom.TabIndex = 1731
        Me.linKyuyoDataBottom.TabStop = False
        '
        'linShoyoDataBottom
        '
        Me.linShoyoDataBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linShoyoDataBottom.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.linShoyoDataBottom.Location = New System.Drawing.Point(328, 552)
        Me.linShoyoDataBottom.Name = "linShoyoDataBottom"
        Me.linShoyoDataBottom.Size = New System.Drawing.Size(245, 1)
        Me.linShoyoDataBottom.TabIndex = 1732
        Me.linShoyoDataBottom.TabStop = False
        '
        'linShainMstLeft
        '
        Me.linShainMstLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShainMstLeft.Location = New System.Drawing.Point(48, 112)
        Me.linShainMstLeft.Name = "linShainMstLeft"
        Me.linShainMstLeft.Size = New System.Drawing.Size(1, 200)
        Me.linShainMstLeft.TabIndex = 1733
        Me.linShainMstLeft.TabStop = False
        '
        'linKyuyoDataLeft
        '
        Me.linKyuyoDataLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linKyuyoDataLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKyuyoDataLeft.Location = New System.Drawing.Point(48, 352)
        Me.linKyuyoDataLeft.Name = "linKyuyoDataLeft"
        Me.linKyuyoDataLeft.Size = New System.Drawing.Size(1, 200)
        Me.linKyuyoDataLeft.TabIndex = 1734
        Me.linKyuyoDataLeft.TabStop = False
        '
        'linKyuyoMstLeft
        '
        Me.linKyuyoMstLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKyuyoMstLeft.Location = New System.Drawing.Point(328, 112)
        Me.linKyuyoMstLeft.Name = "linKyuyoMstLeft"
        Me.linKyuyoMstLeft.Size = New System.Drawing.Size(1, 200)
        Me.linKyuyoMstLeft.TabIndex = 1735
        Me.linKyuyoMstLeft.TabStop = False
        '
        'linShoyoDataLeft
        '
        Me.linShoyoDataLeft.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linShoyoDataLeft.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShoyoDataLeft.Location = New System.Drawing.Point(328, 352)
        Me.linShoyoDataLeft.Name = "linShoyoDataLeft"
        Me.linShoyoDataLeft.Size = New System.Drawing.Size(1, 200)
        Me.linShoyoDataLeft.TabIndex = 1736
        Me.linShoyoDataLeft.TabStop = False
        '
        'linShainMstRight
        '
        Me.linShainMstRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShainMstRight.Location = New System.Drawing.Point(292, 112)
        Me.linShainMstRight.Name = "linShainMstRight"
        Me.linShainMstRight.Size = New System.Drawing.Size(1, 200)
        Me.linShainMstRight.TabIndex = 1737
        Me.linShainMstRight.TabStop = False
        '
        'linKyuyoMstRight
        '
        Me.linKyuyoMstRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKyuyoMstRight.Location = New System.Drawing.Point(572, 112)
        Me.linKyuyoMstRight.Name = "linKyuyoMstRight"
        Me.linKyuyoMstRight.Size = New System.Drawing.Size(1, 200)
        Me.linKyuyoMstRight.TabIndex = 1738
        Me.linKyuyoMstRight.TabStop = False
        '
        'linShoyoDataRight
        '
        Me.linShoyoDataRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linShoyoDataRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linShoyoDataRight.Location = New System.Drawing.Point(572, 352)
        Me.linShoyoDataRight.Name = "linShoyoDataRight"
        Me.linShoyoDataRight.Size = New System.Drawing.Size(1, 200)
        Me.linShoyoDataRight.TabIndex = 1739
        Me.linShoyoDataRight.TabStop = False
        '
        'linKyuyoDataRight
        '
        Me.linKyuyoDataRight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.linKyuyoDataRight.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linKyuyoDataRight.Location = New System.Drawing.Point(292, 352)
        Me.linKyuyoDataRight.Name = "linKyuyoDataRight"
        Me.linKyuyoDataRight.Size = New System.Drawing.Size(1, 200)
        Me.linKyuyoDataRight.TabIndex = 1740
        Me.linKyuyoDataRight.TabStop = False
        '
        'picPickupSetting
        '
        Me.picPickupSetting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picPickupSetting.BorderShadowColor = System.Drawing.Color.Empty
        Me.picPickupSetting.Image = resources.GetObject("picPickupSetting.Image")
        Me.picPickupSetting.Location = New System.Drawing.Point(24, 72)
        Me.picPickupSetting.MaintainAspectRatio = False
        Me.picPickupSetting.Name = "picPickupSetting"
        Me.picPickupSetting.ScaleImage = Infragistics.Win.ScaleImage.OnlyWhenNeeded
        Me.picPickupSetting.Size = New System.Drawing.Size(680, 488)
        Me.picPickupSetting.TabIndex = 1741
        '
        'JalnorexComboEditor1
        '
        Me.JalnorexComboEditor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JalnorexComboEditor1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexComboEditor1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.JalnorexComboEditor1.Location = New System.Drawing.Point(176, 80)
        Me.JalnorexComboEditor1.MenuCenterEnabled = True
        Me.JalnorexComboEditor1.MenuLeftEnabled = True
        Me.JalnorexComboEditor1.MenuRightEnabled = True
        Me.JalnorexComboEditor1.Name = "JalnorexComboEditor1"
        Me.JalnorexComboEditor1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.JalnorexComboEditor1.Size = New System.Drawing.Size(136, 24)
        Me.JalnorexComboEditor1.TabIndex = 2
        Me.JalnorexComboEditor1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.JalnorexComboEditor1.Value = ""
        '
        'JalnorexComboEditor3
        '
        Me.JalnorexComboEditor3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JalnorexComboEditor3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexComboEditor3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.JalnorexComboEditor3.Location = New System.Drawing.Point(176, 320)
        Me.JalnorexComboEditor3.MenuCenterEnabled = True
        Me.JalnorexComboEditor3.MenuLeftEnabled = True
        Me.JalnorexComboEditor3.MenuRightEnabled = True
        Me.JalnorexComboEditor3.Name = "JalnorexComboEditor3"
        Me.JalnorexComboEditor3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.JalnorexComboEditor3.Size = New System.Drawing.Size(136, 24)
        Me.JalnorexComboEditor3.TabIndex = 6
        Me.JalnorexComboEditor3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.JalnorexComboEditor3.Value = ""
        '
        'JalnorexComboEditor2
        '
        Me.JalnorexComboEditor2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JalnorexComboEditor2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexComboEditor2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.JalnorexComboEditor2.Location = New System.Drawing.Point(456, 80)
        Me.JalnorexComboEditor2.MenuCenterEnabled = True
        Me.JalnorexComboEditor2.MenuLeftEnabled = True
        Me.JalnorexComboEditor2.MenuRightEnabled = True
        Me.JalnorexComboEditor2.Name = "JalnorexComboEditor2"
        Me.JalnorexComboEditor2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.JalnorexComboEditor2.Size = New System.Drawing.Size(136, 24)
        Me.JalnorexComboEditor2.TabIndex = 4
        Me.JalnorexComboEditor2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.JalnorexComboEditor2.Value = ""
        '
        'JalnorexComboEditor4
        '
        Me.JalnorexComboEditor4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JalnorexComboEditor4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexComboEditor4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.JalnorexComboEditor4.Location = New System.Drawing.Point(456, 320)
        Me.JalnorexComboEditor4.MenuCenterEnabled = True
        Me.JalnorexComboEditor4.MenuLeftEnabled = True
        Me.JalnorexComboEditor4.MenuRightEnabled = True
        Me.JalnorexComboEditor4.Name = "JalnorexComboEditor4"
        Me.JalnorexComboEditor4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.JalnorexComboEditor4.Size = New System.Drawing.Size(136, 24)
        Me.JalnorexComboEditor4.TabIndex = 8
        Me.JalnorexComboEditor4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.JalnorexComboEditor4.Value = ""
        '
        'frmNkyTextConvertPickupSetting
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.JalnorexComboEditor4)
        Me.Controls.Add(Me.JalnorexComboEditor2)
        Me.Controls.Add(Me.JalnorexComboEditor3)
        Me.Controls.Add(Me.JalnorexComboEditor1)
        Me.Controls.Add(Me.linKyuyoDataRight)
        Me.Controls.Add(Me.linShoyoDataRight)
        Me.Controls.Add(Me.linKyuyoMstRight)
        Me.Controls.Add(Me.linShainMstRight)
        Me.Controls.Add(Me.linShoyoDataLeft)
        Me.Controls.Add(Me.linKyuyoMstLeft)
        Me.Controls.Add(Me.linKyuyoDataLeft)
        Me.Controls.Add(Me.linShainMstLeft)
        Me.Controls.Add(Me.linShoyoDataBottom)
        Me.Controls.Add(Me.linKyuyoDataBottom)
        Me.Controls.Add(Me.linKyuyoMstBottom)
        Me.Controls.Add(Me.linShoyoDataTop)
        Me.Controls.Add(Me.linKyuyoDataTop)
        Me.Controls.Add(Me.linKyuyoMstTop)
        Me.Controls.Add(Me.linShainMstTop)
        Me.Controls.Add(Me.linShainMstBottom)
        Me.Controls.Add(Me.dgdShoyoData)
        Me.Controls.Add(Me.dgdKyuyoData)
        Me.Controls.Add(Me.dgdKyuyoMst)
        Me.Controls.Add(Me.dgdShainMst)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblShoyoData)
        Me.Controls.Add(Me.lblKyuyoData)
        Me.Controls.Add(Me.lblKyuyoMst)
        Me.Controls.Add(Me.lblShainMst)
        Me.Controls.Add(Me.pnlPickupSetting)
        Me.Controls.Add(Me.cboDataList)
        Me.Controls.Add(Me.lblDataList)
        Me.Controls.Add(Me.picPickupSetting)
        Me.Name = "frmNkyTextConvertPickupSetting"
        Me.Text = "抽出項目設定"
        Me.Controls.SetChildIndex(Me.picPickupSetting, 0)
        Me.Controls.SetChildIndex(Me.lblDataList, 0)
        Me.Controls.SetChildIndex(Me.cboDataList, 0)
        Me.Controls.SetChildIndex(Me.pnlPickupSetting, 0)
        Me.Controls.SetChildIndex(Me.lblShainMst, 0)
        Me.Controls.SetChildIndex(Me.lblKyuyoMst, 0)
        Me.Controls.SetChildIndex(Me.lblKyuyoData, 0)
        Me.Controls.SetChildIndex(Me.lblShoyoData, 0)
        Me.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.Controls.SetChildIndex(Me.dgdShainMst, 0)
        Me.Controls.SetChildIndex(Me.dgdKyuyoMst, 0)
        Me.Controls.SetChildIndex(Me.dgdKyuyoData, 0)
        Me.Controls.SetChildIndex(Me.dgdShoyoData, 0)
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.linShainMstBottom, 0)
        Me.Controls.SetChildIndex(Me.linShainMstTop, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoMstTop, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoDataTop, 0)
        Me.Controls.SetChildIndex(Me.linShoyoDataTop, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoMstBottom, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoDataBottom, 0)
        Me.Controls.SetChildIndex(Me.linShoyoDataBottom, 0)
        Me.Controls.SetChildIndex(Me.linShainMstLeft, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoDataLeft, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoMstLeft, 0)
        Me.Controls.SetChildIndex(Me.linShoyoDataLeft, 0)
        Me.Controls.SetChildIndex(Me.linShainMstRight, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoMstRight, 0)
        Me.Controls.SetChildIndex(Me.linShoyoDataRight, 0)
        Me.Controls.SetChildIndex(Me.linKyuyoDataRight, 0)
        Me.Controls.SetChildIndex(Me.JalnorexComboEditor1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexComboEditor3, 0)
        Me.Controls.SetChildIndex(Me.JalnorexComboEditor2, 0)
        Me.Controls.SetChildIndex(Me.JalnorexComboEditor4, 0)
        CType(Me.cboDataList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPickupSetting.ResumeLayout(False)
        Me.dgdDataItem.ResumeLayout(False)
        CType(Me.shtDataItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdShainMst.ResumeLayout(False)
        CType(Me.shtShainMst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdKyuyoMst.ResumeLayout(False)
        CType(Me.shtKyuyoMst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdKyuyoData.ResumeLayout(False)
        CType(Me.shtKyuyoData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dgdShoyoData.ResumeLayout(False)
        CType(Me.shtShoyoData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexComboEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexComboEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyMenu
    Inherits Jalnorex.Ixvorio.Framework.UI.MenuBase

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

    Friend WithEvents JalnorexPanel1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents imgSystemName As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents lblSystemVersion As Jalnorex.Ixvorio.Framework.UI.JalnorexTransparentLabel
    Friend WithEvents imgSystemLogo As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents gpbMenuList As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents pnlPage As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents JalnorexQuickHelp As Jalnorex.Ixvorio.Framework.UI.JalnorexQuickHelp
    Friend WithEvents btnJizenToroku As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnMenuKyuyoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnShoyoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnShahoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnGensenShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents picNenchoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents btnNenchoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnNofushoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnUserCustom As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents btnDssMenuELtaxNofu As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents picKyuyoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents picShoyoShori As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents btnHokenryoCheck As Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton
    Friend WithEvents picKaiseiInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenu))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.JalnorexPanel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.picKaiseiInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.imgSystemName = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.lblSystemVersion = New Jalnorex.Ixvorio.Framework.UI.JalnorexTransparentLabel()
        Me.imgSystemLogo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.gpbMenuList = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnHokenryoCheck = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.picKyuyoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.picShoyoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.btnDssMenuELtaxNofu = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnUserCustom = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.picNenchoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.btnNenchoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnGensenShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnNofushoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnShoyoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnJizenToroku = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnMenuKyuyoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.btnShahoShori = New Jalnorex.Ixvorio.Framework.UI.JalnorexMenuButton()
        Me.pnlPage = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexQuickHelp = New Jalnorex.Ixvorio.Framework.UI.JalnorexQuickHelp()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.JalnorexPanel1.SuspendLayout()
        CType(Me.gpbMenuList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbMenuList.SuspendLayout()
        CType(Me.pnlPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnChangeKomon = True
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.BackgroundImage = CType(resources.GetObject("JalnorexPanel1.BackgroundImage"), System.Drawing.Image)
        Me.JalnorexPanel1.Controls.Add(Me.picKaiseiInfo)
        Me.JalnorexPanel1.Controls.Add(Me.imgSystemName)
        Me.JalnorexPanel1.Controls.Add(Me.lblSystemVersion)
        Me.JalnorexPanel1.Controls.Add(Me.imgSystemLogo)
        Me.JalnorexPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.JalnorexPanel1.Location = New System.Drawing.Point(0, 36)
        Me.JalnorexPanel1.Name = "JalnorexPanel1"
        Me.JalnorexPanel1.Size = New System.Drawing.Size(1016, 64)
        Me.JalnorexPanel1.TabIndex = 57
        '
        'picKaiseiInfo
        '
        Me.picKaiseiInfo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKaiseiInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picKaiseiInfo.Image = CType(resources.GetObject("picKaiseiInfo.Image"), System.Object)
        Me.picKaiseiInfo.Location = New System.Drawing.Point(160, 2)
        Me.picKaiseiInfo.Name = "picKaiseiInfo"
        Me.picKaiseiInfo.Size = New System.Drawing.Size(60, 60)
        Me.picKaiseiInfo.TabIndex = 9
        '
        'imgSystemName
        '
        Me.imgSystemName.BackColor = System.Drawing.Color.Transparent
        Me.imgSystemName.BorderShadowColor = System.Drawing.Color.Empty
        Me.imgSystemName.Image = CType(resources.GetObject("imgSystemName.Image"), System.Object)
        Me.imgSystemName.ImageTransparentColor = System.Drawing.Color.White
        Me.imgSystemName.Location = New System.Drawing.Point(338, 14)
        Me.imgSystemName.Name = "imgSystemName"
        Me.imgSystemName.Size = New System.Drawing.Size(340, 35)
        Me.imgSystemName.TabIndex = 3
        '
        'lblSystemVersion
        '
        Me.lblSystemVersion.BackColor = System.Drawing.SystemColors.Control
        Me.lblSystemVersion.Font = New System.Drawing.Font("MS UI Gothic", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSystemVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(6, Byte), Integer))
        Me.lblSystemVersion.Location = New System.Drawing.Point(888, 36)
        Me.lblSystemVersion.Name = "lblSystemVersion"
        Me.lblSystemVersion.Size = New System.Drawing.Size(112, 32)
        Me.lblSystemVersion.TabIndex = 2
        Me.lblSystemVersion.TabStop = False
        Me.lblSystemVersion.Text = "【Ver.R08.0】"
        Me.lblSystemVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgSystemLogo
        '
        Me.imgSystemLogo.BackColor = System.Drawing.Color.Transparent
        Me.imgSystemLogo.BorderShadowColor = System.Drawing.Color.Empty
        Me.imgSystemLogo.Image = CType(resources.GetObject("imgSystemLogo.Image"), System.Object)
        Me.imgSystemLogo.ImageTransparentColor = System.Drawing.Color.White
        Me.imgSystemLogo.Location = New System.Drawing.Point(16, 10)
        Me.imgSystemLogo.Name = "imgSystemLogo"
        Me.imgSystemLogo.Size = New System.Drawing.Size(130, 43)
        Me.imgSystemLogo.TabIndex = 0
        '
        'gpbMenuList
        '
        Me.gpbMenuList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(236, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gpbMenuList.ContentAreaAppearance = Appearance2
        Me.gpbMenuList.Controls.Add(Me.btnHokenryoCheck)
        Me.gpbMenuList.Controls.Add(Me.picKyuyoShori)
        Me.gpbMenuList.Controls.Add(Me.picShoyoShori)
        Me.gpbMenuList.Controls.Add(Me.btnDssMenuELtaxNofu)
        Me.gpbMenuList.Controls.Add(Me.btnUserCustom)
        Me.gpbMenuList.Controls.Add(Me.picNenchoShori)
        Me.gpbMenuList.Controls.Add(Me.btnNenchoShori)
        Me.gpbMenuList.Controls.Add(Me.btnGensenShori)
        Me.gpbMenuList.Controls.Add(Me.btnNofushoShori)
        Me.gpbMenuList.Controls.Add(Me.btnShoyoShori)
        Me.gpbMenuList.Controls.Add(Me.btnJizenToroku)
        Me.gpbMenuList.Controls.Add(Me.btnMenuKyuyoShori)
        Me.gpbMenuList.Controls.Add(Me.btnShahoShori)
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Me.gpbMenuList.HeaderAppearance = Appearance3
        Me.gpbMenuList.Location = New System.Drawing.Point(26, 106)
        Me.gpbMenuList.Name = "gpbMenuList"
        Me.gpbMenuList.Size = New System.Drawing.Size(306, 447)
        Me.gpbMenuList.TabIndex = 58
        '
        'btnHokenryoCheck
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.btnHokenryoCheck.Appearance = Appearance4
        Me.btnHokenryoCheck.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnHokenryoCheck.ExecuteEnterClick = False
        Me.btnHokenryoCheck.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHokenryoCheck.Location = New System.Drawing.Point(16, 405)
        Me.btnHokenryoCheck.MenuNumber = "99"
        Me.btnHokenryoCheck.Name = "btnHokenryoCheck"
        Me.btnHokenryoCheck.Size = New System.Drawing.Size(265, 26)
        Me.btnHokenryoCheck.TabIndex = 8
        Me.btnHokenryoCheck.Tag = "99"
        Me.btnHokenryoCheck.Text = "  99 社会保険料 上書き金額チェックCSV出力"
        Me.btnHokenryoCheck.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'picKyuyoShori
        '
        Me.picKyuyoShori.BackColor = System.Drawing.Color.Transparent
        Me.picKyuyoShori.BorderShadowColor = System.Drawing.Color.Empty
        Me.picKyuyoShori.Image = CType(resources.GetObject("picKyuyoShori.Image"), System.Object)
        Me.picKyuyoShori.Location = New System.Drawing.Point(283, 72)
        Me.picKyuyoShori.Name = "picKyuyoShori"
        Me.picKyuyoShori.Size = New System.Drawing.Size(17, 17)
        Me.picKyuyoShori.TabIndex = 9
        '
        'picShoyoShori
        '
        Me.picShoyoShori.BackColor = System.Drawing.Color.Transparent
        Me.picShoyoShori.BorderShadowColor = System.Drawing.Color.Empty
        Me.picShoyoShori.Image = CType(resources.GetObject("picShoyoShori.Image"), System.Object)
        Me.picShoyoShori.Location = New System.Drawing.Point(283, 99)
        Me.picShoyoShori.Name = "picShoyoShori"
        Me.picShoyoShori.Size = New System.Drawing.Size(17, 17)
        Me.picShoyoShori.TabIndex = 8
        '
        'btnDssMenuELtaxNofu
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.btnDssMenuELtaxNofu.Appearance = Appearance13
        Me.btnDssMenuELtaxNofu.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnDssMenuELtaxNofu.ExecuteEnterClick = False
        Me.btnDssMenuELtaxNofu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDssMenuELtaxNofu.Location = New System.Drawing.Point(16, 172)
        Me.btnDssMenuELtaxNofu.MenuNumber = "06"
        Me.btnDssMenuELtaxNofu.Name = "btnDssMenuELtaxNofu"
        Me.btnDssMenuELtaxNofu.Size = New System.Drawing.Size(265, 26)
        Me.btnDssMenuELtaxNofu.TabIndex = 7
        Me.btnDssMenuELtaxNofu.Tag = "6"
        Me.btnDssMenuELtaxNofu.Text = " 06 【電子申告】個人住民税納付処理"
        Me.btnDssMenuELtaxNofu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnUserCustom
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.btnUserCustom.Appearance = Appearance14
        Me.btnUserCustom.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnUserCustom.ExecuteEnterClick = False
        Me.btnUserCustom.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUserCustom.Location = New System.Drawing.Point(16, 16)
        Me.btnUserCustom.MenuNumber = "00"
        Me.btnUserCustom.Name = "btnUserCustom"
        Me.btnUserCustom.Size = New System.Drawing.Size(265, 26)
        Me.btnUserCustom.TabIndex = 0
        Me.btnUserCustom.Tag = "0"
        Me.btnUserCustom.Text = " 00 ユーザ設定メニュー"
        Me.btnUserCustom.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'picNenchoShori
        '
        Me.picNenchoShori.BackColor = System.Drawing.Color.Transparent
        Me.picNenchoShori.BorderShadowColor = System.Drawing.Color.Empty
        Me.picNenchoShori.Image = CType(resources.GetObject("picNenchoShori.Image"), System.Object)
        Me.picNenchoShori.Location = New System.Drawing.Point(283, 151)
        Me.picNenchoShori.Name = "picNenchoShori"
        Me.picNenchoShori.Size = New System.Drawing.Size(17, 17)
        Me.picNenchoShori.TabIndex = 7
        '
        'btnNenchoShori
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.btnNenchoShori.Appearance = Appearance15
        Me.btnNenchoShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnNenchoShori.ExecuteEnterClick = False
        Me.btnNenchoShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNenchoShori.Location = New System.Drawing.Point(16, 146)
        Me.btnNenchoShori.MenuNumber = "05"
        Me.btnNenchoShori.Name = "btnNenchoShori"
        Me.btnNenchoShori.Size = New System.Drawing.Size(265, 26)
        Me.btnNenchoShori.TabIndex = 5
        Me.btnNenchoShori.Tag = "5"
        Me.btnNenchoShori.Text = " 05 年末調整関連処理"
        Me.btnNenchoShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnGensenShori
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.btnGensenShori.Appearance = Appearance16
        Me.btnGensenShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnGensenShori.ExecuteEnterClick = False
        Me.btnGensenShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnGensenShori.Location = New System.Drawing.Point(16, 172)
        Me.btnGensenShori.MenuNumber = "06"
        Me.btnGensenShori.Name = "btnGensenShori"
        Me.btnGensenShori.Size = New System.Drawing.Size(265, 26)
        Me.btnGensenShori.TabIndex = 6
        Me.btnGensenShori.Tag = "6"
        Me.btnGensenShori.Text = " 06 給与所得の源泉徴収票関連処理"
        Me.btnGensenShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNofushoShori
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.btnNofushoShori.Appearance = Appearance17
        Me.btnNofushoShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnNofushoShori.ExecuteEnterClick = False
        Me.btnNofushoShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNofushoShori.Location = New System.Drawing.Point(16, 146)
        Me.btnNofushoShori.MenuNumber = "05"
        Me.btnNofushoShori.Name = "btnNofushoShori"
        Me.btnNofushoShori.Size = New System.Drawing.Size(265, 26)
        Me.btnNofushoShori.TabIndex = 5
        Me.btnNofushoShori.Tag = "5"
        Me.btnNofushoShori.Text = " 05 納付書関連処理"
        Me.btnNofushoShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnShoyoShori
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.btnShoyoShori.Appearance = Appearance18
        Me.btnShoyoShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShoyoShori.ExecuteEnterClick = False
        Me.btnShoyoShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShoyoShori.Location = New System.Drawing.Point(16, 94)
        Me.btnShoyoShori.MenuNumber = "03"
        Me.btnShoyoShori.Name = "btnShoyoShori"
        Me.btnShoyoShori.Size = New System.Drawing.Size(265, 26)
        Me.btnShoyoShori.TabIndex = 3
        Me.btnShoyoShori.Tag = "3"
        Me.btnShoyoShori.Text = " 03 賞与関連処理"
        Me.btnShoyoShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnJizenToroku
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.btnJizenToroku.Appearance = Appearance5
        Me.btnJizenToroku.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnJizenToroku.ExecuteEnterClick = False
        Me.btnJizenToroku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnJizenToroku.FunctionID = "Nky"
        Me.btnJizenToroku.Location = New System.Drawing.Point(16, 42)
        Me.btnJizenToroku.MenuNumber = "01"
        Me.btnJizenToroku.Name = "btnJizenToroku"
        Me.btnJizenToroku.Size = New System.Drawing.Size(265, 26)
        Me.btnJizenToroku.TabIndex = 1
        Me.btnJizenToroku.Tag = "1"
        Me.btnJizenToroku.Text = " 01 事前登録処理"
        Me.btnJizenToroku.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMenuKyuyoShori
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.btnMenuKyuyoShori.Appearance = Appearance6
        Me.btnMenuKyuyoShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMenuKyuyoShori.ExecuteEnterClick = False
        Me.btnMenuKyuyoShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMenuKyuyoShori.Location = New System.Drawing.Point(16, 68)
        Me.btnMenuKyuyoShori.MenuNumber = "02"
        Me.btnMenuKyuyoShori.Name = "btnMenuKyuyoShori"
        Me.btnMenuKyuyoShori.Size = New System.Drawing.Size(265, 26)
        Me.btnMenuKyuyoShori.TabIndex = 2
        Me.btnMenuKyuyoShori.Tag = "2"
        Me.btnMenuKyuyoShori.Text = " 02 給与関連処理"
        Me.btnMenuKyuyoShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnShahoShori
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.btnShahoShori.Appearance = Appearance7
        Me.btnShahoShori.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShahoShori.ExecuteEnterClick = False
        Me.btnShahoShori.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShahoShori.Location = New System.Drawing.Point(16, 120)
        Me.btnShahoShori.MenuNumber = "04"
        Me.btnShahoShori.Name = "btnShahoShori"
        Me.btnShahoShori.Size = New System.Drawing.Size(265, 26)
        Me.btnShahoShori.TabIndex = 4
        Me.btnShahoShori.Tag = "4"
        Me.btnShahoShori.Text = " 04 社会保険・労働保険・所得拡大促進税制"
        Me.btnShahoShori.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'pnlPage
        '
        Me.pnlPage.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
        Me.pnlPage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlPage.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularBold
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.pnlPage.ContentAreaAppearance = Appearance8
        Appearance9.ForeColor = System.Drawing.Color.Blue
        Me.pnlPage.HeaderAppearance = Appearance9
        Me.pnlPage.Location = New System.Drawing.Point(368, 104)
        Me.pnlPage.Name = "pnlPage"
        Me.pnlPage.Size = New System.Drawing.Size(600, 448)
        Me.pnlPage.TabIndex = 59
        '
        'JalnorexQuickHelp
        '
        Me.JalnorexQuickHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.JalnorexQuickHelp.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.JalnorexQuickHelp.Location = New System.Drawing.Point(140, 552)
        Me.JalnorexQuickHelp.Name = "JalnorexQuickHelp"
        Me.JalnorexQuickHelp.Q1Text = "システムの特長"
        Me.JalnorexQuickHelp.Q2Text = "入力例"
        Me.JalnorexQuickHelp.Q3Text = "出力帳表サンプル"
        Me.JalnorexQuickHelp.Q4Enabled = True
        Me.JalnorexQuickHelp.Q4Text = "Ｑ＆Ａ"
        Me.JalnorexQuickHelp.Size = New System.Drawing.Size(658, 72)
        Me.JalnorexQuickHelp.TabIndex = 60
        '
        'ToolTip1
        '
        Me.ToolTip1.OwnerDraw = True
        '
        'frmNkyMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.JalnorexQuickHelp)
        Me.Controls.Add(Me.pnlPage)
        Me.Controls.Add(Me.gpbMenuList)
        Me.Controls.Add(Me.JalnorexPanel1)
        Me.Name = "frmNkyMenu"
        Me.Text = "給与計算システムメニュー"
        Me.Controls.SetChildIndex(Me.staMenu, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.gpbMenuList, 0)
        Me.Controls.SetChildIndex(Me.pnlPage, 0)
        Me.Controls.SetChildIndex(Me.JalnorexQuickHelp, 0)
        Me.JalnorexPanel1.ResumeLayout(False)
        CType(Me.gpbMenuList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMenuList.ResumeLayout(False)
        CType(Me.pnlPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

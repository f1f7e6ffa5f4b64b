Partial Class frmNkyMenuPageJizenToroku
    Inherits frmNkyMenuPageBase

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageJizenToroku))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbShainInfo = New Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyShainCodeChange = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoInfoOutput = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShainInfoOutput = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShainInfoInput = New Nky.UI.NKyMenuButton(Me.components)
        Me.lblShainInfo = New Framework.UI.JalnorexLabel()
        Me.gpbKaishaInfo = New Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyShichosonInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyBankInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyFurikomiInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyYakushokuInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyJigyoInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyBukaInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyBasicInfoEntry = New Nky.UI.NKyMenuButton(Me.components)
        Me.lblKaishaInfo = New Framework.UI.JalnorexLabel()
        Me.lblTokuInfo = New Framework.UI.JalnorexLabel()
        Me.btnFrmNkyTextConvertShoriChoice1 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnNenchoRendoSetting = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnYukyuListOutput = New Nky.UI.NKyMenuButton(Me.components)
        Me.gpbTokuInfo = New Framework.UI.JalnorexGroupBox()
        Me.lblUserCustomInfo = New Framework.UI.JalnorexLabel()
        Me.btnFrmNkyUserSetteiMenu = New Nky.UI.NKyMenuButton(Me.components)
        Me.gpbUserCustomInfo = New Framework.UI.JalnorexGroupBox()
        CType(Me.gpbShainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainInfo.SuspendLayout()
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKaishaInfo.SuspendLayout()
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTokuInfo.SuspendLayout()
        CType(Me.gpbUserCustomInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbUserCustomInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "事前登録処理"
        '
        'gpbShainInfo
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbShainInfo.ContentAreaAppearance = Appearance1
        Me.gpbShainInfo.Controls.Add(Me.btnFrmNkyShainCodeChange)
        Me.gpbShainInfo.Controls.Add(Me.btnFrmNkyKyuyoInfoOutput)
        Me.gpbShainInfo.Controls.Add(Me.btnFrmNkyShainInfoOutput)
        Me.gpbShainInfo.Controls.Add(Me.btnFrmNkyShainInfoInput)
        Me.gpbShainInfo.Controls.Add(Me.lblShainInfo)
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainInfo.HeaderAppearance = Appearance7
        Me.gpbShainInfo.Location = New System.Drawing.Point(308, 54)
        Me.gpbShainInfo.Name = "gpbShainInfo"
        Me.gpbShainInfo.Size = New System.Drawing.Size(280, 156)
        Me.gpbShainInfo.TabIndex = 10
        '
        'btnFrmNkyShainCodeChange
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.btnFrmNkyShainCodeChange.Appearance = Appearance2
        Me.btnFrmNkyShainCodeChange.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShainCodeChange.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShainCodeChange.ExecuteEnterClick = False
        Me.btnFrmNkyShainCodeChange.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShainCodeChange.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyShainCodeChange.MenuID = "mnuNkyShainCodeChange"
        Me.btnFrmNkyShainCodeChange.MenuNumber = "64"
        Me.btnFrmNkyShainCodeChange.Name = "btnFrmNkyShainCodeChange"
        Me.btnFrmNkyShainCodeChange.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShainCodeChange.TabIndex = 18
        Me.btnFrmNkyShainCodeChange.Tag = "frmNkyShainCodeChange"
        Me.btnFrmNkyShainCodeChange.Text = "64 社員コード変更"
        Me.btnFrmNkyShainCodeChange.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoInfoOutput
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoInfoOutput.Appearance = Appearance3
        Me.btnFrmNkyKyuyoInfoOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoInfoOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoInfoOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoInfoOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoInfoOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyKyuyoInfoOutput.MenuID = "mnuNkyKyuyoInfoOutput"
        Me.btnFrmNkyKyuyoInfoOutput.MenuNumber = "63"
        Me.btnFrmNkyKyuyoInfoOutput.Name = "btnFrmNkyKyuyoInfoOutput"
        Me.btnFrmNkyKyuyoInfoOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoInfoOutput.TabIndex = 17
        Me.btnFrmNkyKyuyoInfoOutput.Tag = "frmNkyKyuyoInfoOutput"
        Me.btnFrmNkyKyuyoInfoOutput.Text = "63 給与情報一覧表出力"
        Me.btnFrmNkyKyuyoInfoOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShainInfoOutput
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.btnFrmNkyShainInfoOutput.Appearance = Appearance4
        Me.btnFrmNkyShainInfoOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShainInfoOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShainInfoOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShainInfoOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShainInfoOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyShainInfoOutput.MenuID = "mnuNkyShainInfoOutput"
        Me.btnFrmNkyShainInfoOutput.MenuNumber = "62"
        Me.btnFrmNkyShainInfoOutput.Name = "btnFrmNkyShainInfoOutput"
        Me.btnFrmNkyShainInfoOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShainInfoOutput.TabIndex = 16
        Me.btnFrmNkyShainInfoOutput.Tag = "frmNkyShainInfoOutput"
        Me.btnFrmNkyShainInfoOutput.Text = "62 社員情報一覧表出力"
        Me.btnFrmNkyShainInfoOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShainInfoInput
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.btnFrmNkyShainInfoInput.Appearance = Appearance5
        Me.btnFrmNkyShainInfoInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShainInfoInput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShainInfoInput.ExecuteEnterClick = False
        Me.btnFrmNkyShainInfoInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShainInfoInput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyShainInfoInput.MenuID = "mnuNkyShainInfoInput"
        Me.btnFrmNkyShainInfoInput.MenuNumber = "61"
        Me.btnFrmNkyShainInfoInput.Name = "btnFrmNkyShainInfoInput"
        Me.btnFrmNkyShainInfoInput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShainInfoInput.TabIndex = 15
        Me.btnFrmNkyShainInfoInput.Tag = "frmNkyShainInfoInput"
        Me.btnFrmNkyShainInfoInput.Text = "61 社員情報登録・訂正"
        Me.btnFrmNkyShainInfoInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblShainInfo
        '
        Appearance6.ImageBackground = CType(resources.GetObject("Appearance6.ImageBackground"), System.Drawing.Image)
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblShainInfo.Appearance = Appearance6
        Me.lblShainInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblShainInfo.Name = "lblShainInfo"
        Me.lblShainInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblShainInfo.TabIndex = 5
        Me.lblShainInfo.Text = "社員情報"
        '
        'gpbKaishaInfo
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbKaishaInfo.ContentAreaAppearance = Appearance8
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyShichosonInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyBankInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyFurikomiInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyShoyoInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyKyuyoInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyYakushokuInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyJigyoInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyBukaInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.btnFrmNkyBasicInfoEntry)
        Me.gpbKaishaInfo.Controls.Add(Me.lblKaishaInfo)
        Appearance19.ForeColor = System.Drawing.Color.Blue
        Me.gpbKaishaInfo.HeaderAppearance = Appearance19
        Me.gpbKaishaInfo.Location = New System.Drawing.Point(12, 54)
        Me.gpbKaishaInfo.Name = "gpbKaishaInfo"
        Me.gpbKaishaInfo.Size = New System.Drawing.Size(280, 286)
        Me.gpbKaishaInfo.TabIndex = 9
        '
        'btnFrmNkyShichosonInfoEntry
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.btnFrmNkyShichosonInfoEntry.Appearance = Appearance9
        Me.btnFrmNkyShichosonInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShichosonInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShichosonInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyShichosonInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShichosonInfoEntry.Location = New System.Drawing.Point(8, 252)
        Me.btnFrmNkyShichosonInfoEntry.MenuID = "mnuNkyShichosonInfoEntry"
        Me.btnFrmNkyShichosonInfoEntry.MenuNumber = "39"
        Me.btnFrmNkyShichosonInfoEntry.Name = "btnFrmNkyShichosonInfoEntry"
        Me.btnFrmNkyShichosonInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShichosonInfoEntry.TabIndex = 14
        Me.btnFrmNkyShichosonInfoEntry.Tag = "frmNkyShichosonInfoEntry"
        Me.btnFrmNkyShichosonInfoEntry.Text = "39 市町村情報登録・訂正"
        Me.btnFrmNkyShichosonInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyBankInfoEntry
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.btnFrmNkyBankInfoEntry.Appearance = Appearance10
        Me.btnFrmNkyBankInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyBankInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyBankInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyBankInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyBankInfoEntry.Location = New System.Drawing.Point(8, 226)
        Me.btnFrmNkyBankInfoEntry.MenuID = "mnuNkyBankInfoEntry"
        Me.btnFrmNkyBankInfoEntry.MenuNumber = "38"
        Me.btnFrmNkyBankInfoEntry.Name = "btnFrmNkyBankInfoEntry"
        Me.btnFrmNkyBankInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyBankInfoEntry.TabIndex = 13
        Me.btnFrmNkyBankInfoEntry.Tag = "frmNkyBankInfoEntry"
        Me.btnFrmNkyBankInfoEntry.Text = "38 銀行情報登録・訂正"
        Me.btnFrmNkyBankInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyFurikomiInfoEntry
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.btnFrmNkyFurikomiInfoEntry.Appearance = Appearance11
        Me.btnFrmNkyFurikomiInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyFurikomiInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyFurikomiInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyFurikomiInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyFurikomiInfoEntry.Location = New System.Drawing.Point(8, 200)
        Me.btnFrmNkyFurikomiInfoEntry.MenuID = "mnuNkyFurikomiInfoEntry"
        Me.btnFrmNkyFurikomiInfoEntry.MenuNumber = "37"
        Me.btnFrmNkyFurikomiInfoEntry.Name = "btnFrmNkyFurikomiInfoEntry"
        Me.btnFrmNkyFurikomiInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyFurikomiInfoEntry.TabIndex = 12
        Me.btnFrmNkyFurikomiInfoEntry.Tag = "frmNkyFurikomiInfoEntry"
        Me.btnFrmNkyFurikomiInfoEntry.Text = "37 振込元銀行情報登録・訂正"
        Me.btnFrmNkyFurikomiInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoInfoEntry
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoInfoEntry.Appearance = Appearance12
        Me.btnFrmNkyShoyoInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoInfoEntry.Location = New System.Drawing.Point(8, 174)
        Me.btnFrmNkyShoyoInfoEntry.MenuID = "mnuNkyShoyoInfoEntry"
        Me.btnFrmNkyShoyoInfoEntry.MenuNumber = "36"
        Me.btnFrmNkyShoyoInfoEntry.Name = "btnFrmNkyShoyoInfoEntry"
        Me.btnFrmNkyShoyoInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoInfoEntry.TabIndex = 11
        Me.btnFrmNkyShoyoInfoEntry.Tag = "frmNkyShoyoInfoEntry"
        Me.btnFrmNkyShoyoInfoEntry.Text = "36 賞与項目情報登録・訂正"
        Me.btnFrmNkyShoyoInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoInfoEntry
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoInfoEntry.Appearance = Appearance13
        Me.btnFrmNkyKyuyoInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoInfoEntry.Location = New System.Drawing.Point(8, 148)
        Me.btnFrmNkyKyuyoInfoEntry.MenuID = "mnuNkyKyuyoInfoEntry"
        Me.btnFrmNkyKyuyoInfoEntry.MenuNumber = "35"
        Me.btnFrmNkyKyuyoInfoEntry.Name = "btnFrmNkyKyuyoInfoEntry"
        Me.btnFrmNkyKyuyoInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoInfoEntry.TabIndex = 10
        Me.btnFrmNkyKyuyoInfoEntry.Tag = "frmNkyKyuyoInfoEntry"
        Me.btnFrmNkyKyuyoInfoEntry.Text = "35 給与項目情報登録・訂正"
        Me.btnFrmNkyKyuyoInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyYakushokuInfoEntry
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.btnFrmNkyYakushokuInfoEntry.Appearance = Appearance14
        Me.btnFrmNkyYakushokuInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyYakushokuInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyYakushokuInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyYakushokuInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyYakushokuInfoEntry.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyYakushokuInfoEntry.MenuID = "mnuNkyYakushokuInfoEntry"
        Me.btnFrmNkyYakushokuInfoEntry.MenuNumber = "34"
        Me.btnFrmNkyYakushokuInfoEntry.Name = "btnFrmNkyYakushokuInfoEntry"
        Me.btnFrmNkyYakushokuInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyYakushokuInfoEntry.TabIndex = 9
        Me.btnFrmNkyYakushokuInfoEntry.Tag = "frmNkyYakushokuInfoEntry"
        Me.btnFrmNkyYakushokuInfoEntry.Text = "34 役職情報登録・訂正"
        Me.btnFrmNkyYakushokuInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyJigyoInfoEntry
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.btnFrmNkyJigyoInfoEntry.Appearance = Appearance15
        Me.btnFrmNkyJigyoInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyJigyoInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyJigyoInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyJigyoInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyJigyoInfoEntry.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyJigyoInfoEntry.MenuID = "mnuNkyJigyoInfoEntry"
        Me.btnFrmNkyJigyoInfoEntry.MenuNumber = "33"
        Me.btnFrmNkyJigyoInfoEntry.Name = "btnFrmNkyJigyoInfoEntry"
        Me.btnFrmNkyJigyoInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyJigyoInfoEntry.TabIndex = 8
        Me.btnFrmNkyJigyoInfoEntry.Tag = "frmNkyJigyoInfoEntry"
        Me.btnFrmNkyJigyoInfoEntry.Text = "33 事業所情報登録・訂正"
        Me.btnFrmNkyJigyoInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyBukaInfoEntry
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.btnFrmNkyBukaInfoEntry.Appearance = Appearance16
        Me.btnFrmNkyBukaInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyBukaInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyBukaInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyBukaInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyBukaInfoEntry.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyBukaInfoEntry.MenuID = "mnuNkyBukaInfoEntry"
        Me.btnFrmNkyBukaInfoEntry.MenuNumber = "32"
        Me.btnFrmNkyBukaInfoEntry.Name = "btnFrmNkyBukaInfoEntry"
        Me.btnFrmNkyBukaInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyBukaInfoEntry.TabIndex = 7
        Me.btnFrmNkyBukaInfoEntry.Tag = "frmNkyBukaInfoEntry"
        Me.btnFrmNkyBukaInfoEntry.Text = "32 部課情報登録・訂正"
        Me.btnFrmNkyBukaInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyBasicInfoEntry
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.btnFrmNkyBasicInfoEntry.Appearance = Appearance17
        Me.btnFrmNkyBasicInfoEntry.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyBasicInfoEntry.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyBasicInfoEntry.ExecuteEnterClick = False
        Me.btnFrmNkyBasicInfoEntry.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyBasicInfoEntry.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyBasicInfoEntry.MenuID = "mnuNkyBasicInfoEntry"
        Me.btnFrmNkyBasicInfoEntry.MenuNumber = "31"
        Me.btnFrmNkyBasicInfoEntry.Name = "btnFrmNkyBasicInfoEntry"
        Me.btnFrmNkyBasicInfoEntry.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyBasicInfoEntry.TabIndex = 6
        Me.btnFrmNkyBasicInfoEntry.Tag = "frmNkyBasicInfoEntry"
        Me.btnFrmNkyBasicInfoEntry.Text = "31 会社情報登録・訂正"
        Me.btnFrmNkyBasicInfoEntry.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKaishaInfo
        '
        Appearance18.ImageBackground = CType(resources.GetObject("Appearance18.ImageBackground"), System.Drawing.Image)
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKaishaInfo.Appearance = Appearance18
        Me.lblKaishaInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaishaInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblKaishaInfo.Name = "lblKaishaInfo"
        Me.lblKaishaInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblKaishaInfo.TabIndex = 5
        Me.lblKaishaInfo.Text = "会社基本情報"
        '
        'lblTokuInfo
        '
        Appearance20.ImageBackground = CType(resources.GetObject("Appearance20.ImageBackground"), System.Drawing.Image)
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblTokuInfo.Appearance = Appearance20
        Me.lblTokuInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokuInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblTokuInfo.Name = "lblTokuInfo"
        Me.lblTokuInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblTokuInfo.TabIndex = 6
        Me.lblTokuInfo.Text = "特別処理"
        '
        'btnFrmNkyTextConvertShoriChoice1
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.btnFrmNkyTextConvertShoriChoice1.Appearance = Appearance21
        Me.btnFrmNkyTextConvertShoriChoice1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyTextConvertShoriChoice1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyTextConvertShoriChoice1.ExecuteEnterClick = False
        Me.btnFrmNkyTextConvertShoriChoice1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyTextConvertShoriChoice1.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyTextConvertShoriChoice1.MenuID = "mnuNkyTextConvertShoriChoice1"
        Me.btnFrmNkyTextConvertShoriChoice1.MenuNumber = "71"
        Me.btnFrmNkyTextConvertShoriChoice1.Name = "btnFrmNkyTextConvertShoriChoice1"
        Me.btnFrmNkyTextConvertShoriChoice1.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyTextConvertShoriChoice1.TabIndex = 19
        Me.btnFrmNkyTextConvertShoriChoice1.Tag = "frmNkyTextConvertShoriChoice"
        Me.btnFrmNkyTextConvertShoriChoice1.Text = "71 テキストファイルコンバート"
        Me.btnFrmNkyTextConvertShoriChoice1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNenchoRendoSetting
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.btnNenchoRendoSetting.Appearance = Appearance22
        Me.btnNenchoRendoSetting.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnNenchoRendoSetting.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnNenchoRendoSetting.ExecuteEnterClick = False
        Me.btnNenchoRendoSetting.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnNenchoRendoSetting.Location = New System.Drawing.Point(8, 70)
        Me.btnNenchoRendoSetting.MenuID = "mnuNkyNenchoRendoSetting"
        Me.btnNenchoRendoSetting.MenuNumber = "72"
        Me.btnNenchoRendoSetting.Name = "btnNenchoRendoSetting"
        Me.btnNenchoRendoSetting.Size = New System.Drawing.Size(265, 26)
        Me.btnNenchoRendoSetting.TabIndex = 20
        Me.btnNenchoRendoSetting.Tag = "frmNkyNenchoRendoSetting"
        Me.btnNenchoRendoSetting.Text = "72 年末調整自動連動設定"
        Me.btnNenchoRendoSetting.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnYukyuListOutput
        '
        Appearance23.TextHAlignAsString = "Left"
        Me.btnYukyuListOutput.Appearance = Appearance23
        Me.btnYukyuListOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnYukyuListOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnYukyuListOutput.ExecuteEnterClick = False
        Me.btnYukyuListOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnYukyuListOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnYukyuListOutput.MenuID = "mnuNkyYukyuListOutput"
        Me.btnYukyuListOutput.MenuNumber = "73"
        Me.btnYukyuListOutput.Name = "btnYukyuListOutput"
        Me.btnYukyuListOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnYukyuListOutput.TabIndex = 21
        Me.btnYukyuListOutput.Tag = "frmNkyYukyuListOutput"
        Me.btnYukyuListOutput.Text = "73 年次有給休暇入力シート出力"
        Me.btnYukyuListOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbTokuInfo
        '
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbTokuInfo.ContentAreaAppearance = Appearance24
        Me.gpbTokuInfo.Controls.Add(Me.btnYukyuListOutput)
        Me.gpbTokuInfo.Controls.Add(Me.btnNenchoRendoSetting)
        Me.gpbTokuInfo.Controls.Add(Me.btnFrmNkyTextConvertShoriChoice1)
        Me.gpbTokuInfo.Controls.Add(Me.lblTokuInfo)
        Appearance25.ForeColor = System.Drawing.Color.Blue
        Me.gpbTokuInfo.HeaderAppearance = Appearance25
        Me.gpbTokuInfo.Location = New System.Drawing.Point(308, 220)
        Me.gpbTokuInfo.Name = "gpbTokuInfo"
        Me.gpbTokuInfo.Size = New System.Drawing.Size(280, 128)
        Me.gpbTokuInfo.TabIndex = 11
        '
        'lblUserCustomInfo
        '
        Appearance26.ImageBackground = CType(resources.GetObject("Appearance26.ImageBackground"), System.Drawing.Image)
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblUserCustomInfo.Appearance = Appearance26
        Me.lblUserCustomInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserCustomInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblUserCustomInfo.Name = "lblUserCustomInfo"
        Me.lblUserCustomInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblUserCustomInfo.TabIndex = 6
        Me.lblUserCustomInfo.Text = "ユーザ設定メニュー設定情報"
        '
        'btnFrmNkyUserSetteiMenu
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.btnFrmNkyUserSetteiMenu.Appearance = Appearance27
        Me.btnFrmNkyUserSetteiMenu.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyUserSetteiMenu.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyUserSetteiMenu.ExecuteEnterClick = False
        Me.btnFrmNkyUserSetteiMenu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyUserSetteiMenu.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyUserSetteiMenu.MenuID = "mnuNkyUserSetteiMenu"
        Me.btnFrmNkyUserSetteiMenu.MenuNumber = "81"
        Me.btnFrmNkyUserSetteiMenu.Name = "btnFrmNkyUserSetteiMenu"
        Me.btnFrmNkyUserSetteiMenu.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyUserSetteiMenu.TabIndex = 19
        Me.btnFrmNkyUserSetteiMenu.Tag = "frmNkyUserSetteiMenu"
        Me.btnFrmNkyUserSetteiMenu.Text = "81 ユーザ設定メニュー登録・訂正"
        Me.btnFrmNkyUserSetteiMenu.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbUserCustomInfo
        '
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbUserCustomInfo.ContentAreaAppearance = Appearance28
        Me.gpbUserCustomInfo.Controls.Add(Me.btnFrmNkyUserSetteiMenu)
        Me.gpbUserCustomInfo.Controls.Add(Me.lblUserCustomInfo)
        Appearance29.ForeColor = System.Drawing.Color.Blue
        Me.gpbUserCustomInfo.HeaderAppearance = Appearance29
        Me.gpbUserCustomInfo.Location = New System.Drawing.Point(308, 354)
        Me.gpbUserCustomInfo.Name = "gpbUserCustomInfo"
        Me.gpbUserCustomInfo.Size = New System.Drawing.Size(280, 80)
        Me.gpbUserCustomInfo.TabIndex = 21
        '
        'frmNkyMenuPageJizenToroku
        '
        Me.Controls.Add(Me.gpbUserCustomInfo)
        Me.Controls.Add(Me.gpbShainInfo)
        Me.Controls.Add(Me.gpbTokuInfo)
        Me.Controls.Add(Me.gpbKaishaInfo)
        Me.Name = "frmNkyMenuPageJizenToroku"
        Me.Controls.SetChildIndex(Me.gpbKaishaInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbTokuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbShainInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbUserCustomInfo, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        CType(Me.gpbShainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainInfo.ResumeLayout(False)
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKaishaInfo.ResumeLayout(False)
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTokuInfo.ResumeLayout(False)
        CType(Me.gpbUserCustomInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbUserCustomInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblShainInfo As Framework.UI.JalnorexLabel
    Friend WithEvents lblKaishaInfo As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbKaishaInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents btnFrmNkyBasicInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyBukaInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyJigyoInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyYakushokuInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyFurikomiInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyBankInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyShichosonInfoEntry As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyShainInfoInput As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyShainInfoOutput As Nky.UI.NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoInfoOutput As Nky.UI.NKyMenuButton
    Friend WithEvents lblTokuInfo As Framework.UI.JalnorexLabel
    Friend WithEvents btnFrmNkyTextConvertShoriChoice1 As Nky.UI.NKyMenuButton
    Friend WithEvents btnNenchoRendoSetting As Nky.UI.NKyMenuButton
    Friend WithEvents btnYukyuListOutput As Nky.UI.NKyMenuButton
    Friend WithEvents gpbTokuInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblUserCustomInfo As Framework.UI.JalnorexLabel
    Friend WithEvents btnFrmNkyUserSetteiMenu As Nky.UI.NKyMenuButton
    Friend WithEvents gpbUserCustomInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents btnFrmNkyShainCodeChange As Nky.UI.NKyMenuButton
End Class

Partial Class frmNkyMenuPageShahoShori
    Inherits frmNkyMenuPageBase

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

    Friend WithEvents gpbShahoInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShahoInfo As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShahoDataOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShahoDataOutput As Framework.UI.JalnorexLabel
    Friend WithEvents gpdRodoDataOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblRodoDataOutput As Framework.UI.JalnorexLabel
    Friend WithEvents btnFrmShahoInfo As NKyMenuButton
    Friend WithEvents btnFrmNkySanteiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShahoShutokuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShahoSoshitsuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyRodoHokenOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyKoyoShutokuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyKoyoSoshitsuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyRishokuOutput2 As NKyMenuButton
    Friend WithEvents btnFrmNkyKoyoMenjoOutput As NKyMenuButton
    Friend WithEvents gpdShotokuKakudaiOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShotokuKakudaiOutput As Framework.UI.JalnorexLabel
    Friend WithEvents btnShotokuKakudaiOutput As NKyMenuButton
    Friend WithEvents gpdOfficeStationOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblOfficeStationOutput As Framework.UI.JalnorexLabel
    Friend WithEvents btnOfficeStationOutput As NKyMenuButton
    Friend WithEvents btnfrmNkySanteiGeppenOutput As NKyMenuButton


    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageShahoShori))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbShahoDataOutput = New Framework.UI.JalnorexGroupBox()
        Me.lblShahoDataOutput = New Framework.UI.JalnorexLabel()
        Me.btnFrmNkyShahoSoshitsuOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShahoShutokuOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkySanteiOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.gpbShahoInfo = New Framework.UI.JalnorexGroupBox()
        Me.btnFrmShahoInfo = New NKy.UI.NKyMenuButton(Me.components)
        Me.lblShahoInfo = New Framework.UI.JalnorexLabel()
        Me.btnfrmNkySanteiGeppenOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.gpdRodoDataOutput = New Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyKoyoMenjoOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.lblRodoDataOutput = New Framework.UI.JalnorexLabel()
        Me.btnFrmNkyRishokuOutput2 = New NKy.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyKoyoSoshitsuOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyKoyoShutokuOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyRodoHokenOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.gpdShotokuKakudaiOutput = New Framework.UI.JalnorexGroupBox()
        Me.lblShotokuKakudaiOutput = New Framework.UI.JalnorexLabel()
        Me.btnShotokuKakudaiOutput = New NKy.UI.NKyMenuButton(Me.components)
        Me.gpdOfficeStationOutput = New Framework.UI.JalnorexGroupBox()
        Me.lblOfficeStationOutput = New Framework.UI.JalnorexLabel()
        Me.btnOfficeStationOutput = New NKy.UI.NKyMenuButton(Me.components)
        CType(Me.gpbShahoDataOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShahoDataOutput.SuspendLayout()
        CType(Me.gpbShahoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShahoInfo.SuspendLayout()
        CType(Me.gpdRodoDataOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdRodoDataOutput.SuspendLayout()
        CType(Me.gpdShotokuKakudaiOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdShotokuKakudaiOutput.SuspendLayout()
        CType(Me.gpdOfficeStationOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdOfficeStationOutput.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "社会保険・労働保険・所得拡大促進税制"
        '
        'gpbShahoDataOutput
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbShahoDataOutput.ContentAreaAppearance = Appearance1
        Me.gpbShahoDataOutput.Controls.Add(Me.lblShahoDataOutput)
        Me.gpbShahoDataOutput.Controls.Add(Me.btnFrmNkyShahoSoshitsuOutput)
        Me.gpbShahoDataOutput.Controls.Add(Me.btnFrmNkyShahoShutokuOutput)
        Me.gpbShahoDataOutput.Controls.Add(Me.btnFrmNkySanteiOutput)
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbShahoDataOutput.HeaderAppearance = Appearance6
        Me.gpbShahoDataOutput.Location = New System.Drawing.Point(308, 54)
        Me.gpbShahoDataOutput.Name = "gpbShahoDataOutput"
        Me.gpbShahoDataOutput.Size = New System.Drawing.Size(280, 130)
        Me.gpbShahoDataOutput.TabIndex = 21
        '
        'lblShahoDataOutput
        '
        Appearance2.ImageBackground = CType(resources.GetObject("Appearance2.ImageBackground"), System.Drawing.Image)
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShahoDataOutput.Appearance = Appearance2
        Me.lblShahoDataOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoDataOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblShahoDataOutput.Name = "lblShahoDataOutput"
        Me.lblShahoDataOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblShahoDataOutput.TabIndex = 14
        Me.lblShahoDataOutput.Text = "社会保険資料出力"
        '
        'btnFrmNkyShahoSoshitsuOutput
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.btnFrmNkyShahoSoshitsuOutput.Appearance = Appearance24
        Me.btnFrmNkyShahoSoshitsuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShahoSoshitsuOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyShahoSoshitsuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShahoSoshitsuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShahoSoshitsuOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyShahoSoshitsuOutput.MenuID = "mnuNkyShahoSoshitsuOutput"
        Me.btnFrmNkyShahoSoshitsuOutput.MenuNumber = "63"
        Me.btnFrmNkyShahoSoshitsuOutput.Name = "btnFrmNkyShahoSoshitsuOutput"
        Me.btnFrmNkyShahoSoshitsuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShahoSoshitsuOutput.TabIndex = 12
        Me.btnFrmNkyShahoSoshitsuOutput.Tag = "frmNkyShahoSoshitsuOutput"
        Me.btnFrmNkyShahoSoshitsuOutput.Text = "63 社会保険資格喪失届出力"
        Me.btnFrmNkyShahoSoshitsuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShahoShutokuOutput
        '
        Appearance30.TextHAlignAsString = "Left"
        Me.btnFrmNkyShahoShutokuOutput.Appearance = Appearance30
        Me.btnFrmNkyShahoShutokuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShahoShutokuOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyShahoShutokuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShahoShutokuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShahoShutokuOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyShahoShutokuOutput.MenuID = "mnuNkyShahoShutokuOutput"
        Me.btnFrmNkyShahoShutokuOutput.MenuNumber = "62"
        Me.btnFrmNkyShahoShutokuOutput.Name = "btnFrmNkyShahoShutokuOutput"
        Me.btnFrmNkyShahoShutokuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShahoShutokuOutput.TabIndex = 11
        Me.btnFrmNkyShahoShutokuOutput.Tag = "frmNkyShahoShutokuOutput"
        Me.btnFrmNkyShahoShutokuOutput.Text = "62 社会保険資格取得届出力"
        Me.btnFrmNkyShahoShutokuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkySanteiOutput
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.btnFrmNkySanteiOutput.Appearance = Appearance26
        Me.btnFrmNkySanteiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkySanteiOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkySanteiOutput.ExecuteEnterClick = False
        Me.btnFrmNkySanteiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkySanteiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkySanteiOutput.MenuID = "mnuNkySanteiOutput"
        Me.btnFrmNkySanteiOutput.MenuNumber = "61"
        Me.btnFrmNkySanteiOutput.Name = "btnFrmNkySanteiOutput"
        Me.btnFrmNkySanteiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkySanteiOutput.TabIndex = 10
        Me.btnFrmNkySanteiOutput.Tag = "frmNkySanteiOutput"
        Me.btnFrmNkySanteiOutput.Text = "61 算定基礎届・月額変更届出力"
        Me.btnFrmNkySanteiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbShahoInfo
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbShahoInfo.ContentAreaAppearance = Appearance13
        Me.gpbShahoInfo.Controls.Add(Me.btnFrmShahoInfo)
        Me.gpbShahoInfo.Controls.Add(Me.lblShahoInfo)
        Me.gpbShahoInfo.Controls.Add(Me.btnfrmNkySanteiGeppenOutput)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbShahoInfo.HeaderAppearance = Appearance4
        Me.gpbShahoInfo.Location = New System.Drawing.Point(12, 54)
        Me.gpbShahoInfo.Name = "gpbShahoInfo"
        Me.gpbShahoInfo.Size = New System.Drawing.Size(280, 104)
        Me.gpbShahoInfo.TabIndex = 18
        '
        'btnFrmShahoInfo
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.btnFrmShahoInfo.Appearance = Appearance27
        Me.btnFrmShahoInfo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmShahoInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmShahoInfo.ExecuteEnterClick = False
        Me.btnFrmShahoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmShahoInfo.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmShahoInfo.MenuID = "mnuShahoInfo"
        Me.btnFrmShahoInfo.MenuNumber = "31"
        Me.btnFrmShahoInfo.Name = "btnFrmShahoInfo"
        Me.btnFrmShahoInfo.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmShahoInfo.TabIndex = 6
        Me.btnFrmShahoInfo.Tag = "frmShahoInfo"
        Me.btnFrmShahoInfo.Text = "31 社会保険算定情報登録・訂正"
        Me.btnFrmShahoInfo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblShahoInfo
        '
        Appearance8.ImageBackground = CType(resources.GetObject("Appearance9.ImageBackground"), System.Drawing.Image)
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblShahoInfo.Appearance = Appearance8
        Me.lblShahoInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShahoInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblShahoInfo.Name = "lblShahoInfo"
        Me.lblShahoInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblShahoInfo.TabIndex = 5
        Me.lblShahoInfo.Text = "社会保険算定情報"
        '
        'btnfrmNkySanteiGeppenOutput
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.btnfrmNkySanteiGeppenOutput.Appearance = Appearance3
        Me.btnfrmNkySanteiGeppenOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnfrmNkySanteiGeppenOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnfrmNkySanteiGeppenOutput.ExecuteEnterClick = False
        Me.btnfrmNkySanteiGeppenOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnfrmNkySanteiGeppenOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnfrmNkySanteiGeppenOutput.MenuID = "mnuSanteiGeppenOutput"
        Me.btnfrmNkySanteiGeppenOutput.MenuNumber = "32"
        Me.btnfrmNkySanteiGeppenOutput.Name = "btnfrmNkySanteiGeppenOutput"
        Me.btnfrmNkySanteiGeppenOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnfrmNkySanteiGeppenOutput.TabIndex = 7
        Me.btnfrmNkySanteiGeppenOutput.Tag = "frmSanteiGeppenOutput"
        Me.btnfrmNkySanteiGeppenOutput.Text = "32 算定月変一覧表出力"
        Me.btnfrmNkySanteiGeppenOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdRodoDataOutput
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdRodoDataOutput.ContentAreaAppearance = Appearance10
        Me.gpdRodoDataOutput.Controls.Add(Me.btnFrmNkyKoyoMenjoOutput)
        Me.gpdRodoDataOutput.Controls.Add(Me.lblRodoDataOutput)
        Me.gpdRodoDataOutput.Controls.Add(Me.btnFrmNkyRishokuOutput2)
        Me.gpdRodoDataOutput.Controls.Add(Me.btnFrmNkyKoyoSoshitsuOutput)
        Me.gpdRodoDataOutput.Controls.Add(Me.btnFrmNkyKoyoShutokuOutput)
        Me.gpdRodoDataOutput.Controls.Add(Me.btnFrmNkyRodoHokenOutput)
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpdRodoDataOutput.HeaderAppearance = Appearance11
        Me.gpdRodoDataOutput.Location = New System.Drawing.Point(308, 196)
        Me.gpdRodoDataOutput.Name = "gpdRodoDataOutput"
        Me.gpdRodoDataOutput.Size = New System.Drawing.Size(280, 182)
        Me.gpdRodoDataOutput.TabIndex = 22
        '
        'btnFrmNkyKoyoMenjoOutput
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.btnFrmNkyKoyoMenjoOutput.Appearance = Appearance7
        Me.btnFrmNkyKoyoMenjoOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKoyoMenjoOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyKoyoMenjoOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKoyoMenjoOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKoyoMenjoOutput.Location = New System.Drawing.Point(8, 148)
        Me.btnFrmNkyKoyoMenjoOutput.MenuID = "mnuNkyKoyoMenjoOutput"
        Me.btnFrmNkyKoyoMenjoOutput.MenuNumber = "75"
        Me.btnFrmNkyKoyoMenjoOutput.Name = "btnFrmNkyKoyoMenjoOutput"
        Me.btnFrmNkyKoyoMenjoOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKoyoMenjoOutput.TabIndex = 17
        Me.btnFrmNkyKoyoMenjoOutput.Tag = "frmNkyKoyoMenjoOutput"
        Me.btnFrmNkyKoyoMenjoOutput.Text = "75 雇用保険徴収・免除一覧表出力"
        Me.btnFrmNkyKoyoMenjoOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblRodoDataOutput
        '
        Appearance14.ImageBackground = CType(resources.GetObject("Appearance14.ImageBackground"), System.Drawing.Image)
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblRodoDataOutput.Appearance = Appearance14
        Me.lblRodoDataOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRodoDataOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblRodoDataOutput.Name = "lblRodoDataOutput"
        Me.lblRodoDataOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblRodoDataOutput.TabIndex = 14
        Me.lblRodoDataOutput.Text = "労働保険資料出力"
        '
        'btnFrmNkyRishokuOutput2
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.btnFrmNkyRishokuOutput2.Appearance = Appearance5
        Me.btnFrmNkyRishokuOutput2.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyRishokuOutput2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyRishokuOutput2.ExecuteEnterClick = False
        Me.btnFrmNkyRishokuOutput2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyRishokuOutput2.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyRishokuOutput2.MenuID = "mnuNkyRishokuOutput"
        Me.btnFrmNkyRishokuOutput2.MenuNumber = "74"
        Me.btnFrmNkyRishokuOutput2.Name = "btnFrmNkyRishokuOutput2"
        Me.btnFrmNkyRishokuOutput2.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyRishokuOutput2.TabIndex = 16
        Me.btnFrmNkyRishokuOutput2.Tag = "frmNkyRishokuOutput"
        Me.btnFrmNkyRishokuOutput2.Text = "74 離職証明書出力"
        Me.btnFrmNkyRishokuOutput2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKoyoSoshitsuOutput
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.btnFrmNkyKoyoSoshitsuOutput.Appearance = Appearance15
        Me.btnFrmNkyKoyoSoshitsuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKoyoSoshitsuOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyKoyoSoshitsuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKoyoSoshitsuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKoyoSoshitsuOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyKoyoSoshitsuOutput.MenuID = "mnuNkyKoyoSoshitsuOutput"
        Me.btnFrmNkyKoyoSoshitsuOutput.MenuNumber = "73"
        Me.btnFrmNkyKoyoSoshitsuOutput.Name = "btnFrmNkyKoyoSoshitsuOutput"
        Me.btnFrmNkyKoyoSoshitsuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKoyoSoshitsuOutput.TabIndex = 15
        Me.btnFrmNkyKoyoSoshitsuOutput.Tag = "frmNkyKoyoSoshitsuOutput"
        Me.btnFrmNkyKoyoSoshitsuOutput.Text = "73 雇用保険資格喪失届出力"
        Me.btnFrmNkyKoyoSoshitsuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKoyoShutokuOutput
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.btnFrmNkyKoyoShutokuOutput.Appearance = Appearance16
        Me.btnFrmNkyKoyoShutokuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKoyoShutokuOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyKoyoShutokuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKoyoShutokuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKoyoShutokuOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyKoyoShutokuOutput.MenuID = "mnuNkyKoyoShutokuOutput"
        Me.btnFrmNkyKoyoShutokuOutput.MenuNumber = "72"
        Me.btnFrmNkyKoyoShutokuOutput.Name = "btnFrmNkyKoyoShutokuOutput"
        Me.btnFrmNkyKoyoShutokuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKoyoShutokuOutput.TabIndex = 14
        Me.btnFrmNkyKoyoShutokuOutput.Tag = "frmNkyKoyoShutokuOutput"
        Me.btnFrmNkyKoyoShutokuOutput.Text = "72 雇用保険資格取得届出力"
        Me.btnFrmNkyKoyoShutokuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyRodoHokenOutput
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.btnFrmNkyRodoHokenOutput.Appearance = Appearance17
        Me.btnFrmNkyRodoHokenOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyRodoHokenOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnFrmNkyRodoHokenOutput.ExecuteEnterClick = False
        Me.btnFrmNkyRodoHokenOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyRodoHokenOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyRodoHokenOutput.MenuID = "mnuNkyRodoHokenInput"
        Me.btnFrmNkyRodoHokenOutput.MenuNumber = "71"
        Me.btnFrmNkyRodoHokenOutput.Name = "btnFrmNkyRodoHokenOutput"
        Me.btnFrmNkyRodoHokenOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyRodoHokenOutput.TabIndex = 13
        Me.btnFrmNkyRodoHokenOutput.Tag = "frmNkyRodoHokenInput"
        Me.btnFrmNkyRodoHokenOutput.Text = "71 労働保険算定表入力・出力"
        Me.btnFrmNkyRodoHokenOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdShotokuKakudaiOutput
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdShotokuKakudaiOutput.ContentAreaAppearance = Appearance18
        Me.gpdShotokuKakudaiOutput.Controls.Add(Me.lblShotokuKakudaiOutput)
        Me.gpdShotokuKakudaiOutput.Controls.Add(Me.btnShotokuKakudaiOutput)
        Appearance20.ForeColor = System.Drawing.Color.Blue
        Me.gpdShotokuKakudaiOutput.HeaderAppearance = Appearance20
        Me.gpdShotokuKakudaiOutput.Location = New System.Drawing.Point(12, 198)
        Me.gpdShotokuKakudaiOutput.Name = "gpdShotokuKakudaiOutput"
        Me.gpdShotokuKakudaiOutput.Size = New System.Drawing.Size(280, 79)
        Me.gpdShotokuKakudaiOutput.TabIndex = 19
        '
        'lblShotokuKakudaiOutput
        '
        Appearance21.ImageBackground = CType(resources.GetObject("Appearance21.ImageBackground"), System.Drawing.Image)
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblShotokuKakudaiOutput.Appearance = Appearance21
        Me.lblShotokuKakudaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShotokuKakudaiOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblShotokuKakudaiOutput.Name = "lblShotokuKakudaiOutput"
        Me.lblShotokuKakudaiOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblShotokuKakudaiOutput.TabIndex = 14
        Me.lblShotokuKakudaiOutput.Text = "　　　　所得拡大促進税制資料出力"
        '
        'btnShotokuKakudaiOutput
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.btnShotokuKakudaiOutput.Appearance = Appearance22
        Me.btnShotokuKakudaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShotokuKakudaiOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnShotokuKakudaiOutput.ExecuteEnterClick = False
        Me.btnShotokuKakudaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShotokuKakudaiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnShotokuKakudaiOutput.MenuID = "mnuNkyShotokuKakudaiOutput"
        Me.btnShotokuKakudaiOutput.MenuNumber = "41"
        Me.btnShotokuKakudaiOutput.Name = "btnShotokuKakudaiOutput"
        Me.btnShotokuKakudaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnShotokuKakudaiOutput.TabIndex = 8
        Me.btnShotokuKakudaiOutput.Tag = "frmNkyShotokuKakudaiOutput"
        Me.btnShotokuKakudaiOutput.Text = "41 所得拡大・人材確保促進税制資料出力"
        Me.btnShotokuKakudaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdOfficeStationOutput
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdOfficeStationOutput.ContentAreaAppearance = Appearance9
        Me.gpdOfficeStationOutput.Controls.Add(Me.lblOfficeStationOutput)
        Me.gpdOfficeStationOutput.Controls.Add(Me.btnOfficeStationOutput)
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.gpdOfficeStationOutput.HeaderAppearance = Appearance12
        Me.gpdOfficeStationOutput.Location = New System.Drawing.Point(12, 291)
        Me.gpdOfficeStationOutput.Name = "gpdOfficeStationOutput"
        Me.gpdOfficeStationOutput.Size = New System.Drawing.Size(280, 79)
        Me.gpdOfficeStationOutput.TabIndex = 20
        '
        'lblOfficeStationOutput
        '
        Appearance25.ImageBackground = CType(resources.GetObject("Appearance25.ImageBackground"), System.Drawing.Image)
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblOfficeStationOutput.Appearance = Appearance25
        Me.lblOfficeStationOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOfficeStationOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblOfficeStationOutput.Name = "lblOfficeStationOutput"
        Me.lblOfficeStationOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblOfficeStationOutput.TabIndex = 14
        Me.lblOfficeStationOutput.Text = "オフィスステーション連携"
        '
        'btnOfficeStationOutput
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.btnOfficeStationOutput.Appearance = Appearance28
        Me.btnOfficeStationOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOfficeStationOutput.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.btnOfficeStationOutput.ExecuteEnterClick = False
        Me.btnOfficeStationOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOfficeStationOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnOfficeStationOutput.MenuID = "mnuNkyOfficeStationOutput"
        Me.btnOfficeStationOutput.MenuNumber = "51"
        Me.btnOfficeStationOutput.Name = "btnOfficeStationOutput"
        Me.btnOfficeStationOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnOfficeStationOutput.TabIndex = 9
        Me.btnOfficeStationOutput.Tag = "frmNkyOfficeStationOutput"
        Me.btnOfficeStationOutput.Text = "51 【電子申請】 ｵﾌｨｽｽﾃｰｼｮﾝ取込ﾃﾞｰﾀ出力"
        Me.btnOfficeStationOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyMenuPageShahoShori
        '
        Me.Controls.Add(Me.gpdOfficeStationOutput)
        Me.Controls.Add(Me.gpdShotokuKakudaiOutput)
        Me.Controls.Add(Me.gpdRodoDataOutput)
        Me.Controls.Add(Me.gpbShahoDataOutput)
        Me.Controls.Add(Me.gpbShahoInfo)
        Me.Name = "frmNkyMenuPageShahoShori"
        Me.Controls.SetChildIndex(Me.gpbShahoInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbShahoDataOutput, 0)
        Me.Controls.SetChildIndex(Me.gpdRodoDataOutput, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpdShotokuKakudaiOutput, 0)
        Me.Controls.SetChildIndex(Me.gpdOfficeStationOutput, 0)
        CType(Me.gpbShahoDataOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShahoDataOutput.ResumeLayout(False)
        CType(Me.gpbShahoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShahoInfo.ResumeLayout(False)
        CType(Me.gpdRodoDataOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdRodoDataOutput.ResumeLayout(False)
        CType(Me.gpdShotokuKakudaiOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdShotokuKakudaiOutput.ResumeLayout(False)
        CType(Me.gpdOfficeStationOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdOfficeStationOutput.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyMenuPageUserCustom
    Inherits frmNkyMenuPageBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents btnMnuUser31 As Jalnorex.Ixvorio.Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser32 As Jalnorex.Ixvorio.Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser33 As Jalnorex.Ixvorio.Nky.UI.NKyMenuButton
    Friend WithEvents gpbUserCustom As Framework.UI.JalnorexGroupBox
    Friend WithEvents btnMnuUser34 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser37 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser36 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser35 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser45 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser44 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser43 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser42 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser41 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser40 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser39 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser38 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser51 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser65 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser64 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser63 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser62 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser61 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser60 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser59 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser58 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser57 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser56 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser55 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser54 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser53 As Nky.UI.NKyMenuButton
    Friend WithEvents btnMnuUser52 As Nky.UI.NKyMenuButton

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnMnuUser31 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser32 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser33 = New Nky.UI.NKyMenuButton(Me.components)
        Me.gpbUserCustom = New Framework.UI.JalnorexGroupBox()
        Me.btnMnuUser65 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser64 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser63 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser62 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser61 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser60 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser59 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser58 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser57 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser56 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser55 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser54 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser53 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser52 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser51 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser45 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser44 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser43 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser42 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser41 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser40 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser39 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser38 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser37 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser36 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser35 = New Nky.UI.NKyMenuButton(Me.components)
        Me.btnMnuUser34 = New Nky.UI.NKyMenuButton(Me.components)
        CType(Me.gpbUserCustom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbUserCustom.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Text = "ユーザ設定メニュー"
        '
        'btnMnuUser31
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.btnMnuUser31.Appearance = Appearance1
        Me.btnMnuUser31.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser31.ExecuteEnterClick = False
        Me.btnMnuUser31.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser31.Location = New System.Drawing.Point(8, 8)
        Me.btnMnuUser31.MenuNumber = "31"
        Me.btnMnuUser31.Name = "btnMnuUser31"
        Me.btnMnuUser31.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser31.TabIndex = 0
        Me.btnMnuUser31.Tag = ""
        Me.btnMnuUser31.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser32
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.btnMnuUser32.Appearance = Appearance9
        Me.btnMnuUser32.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser32.ExecuteEnterClick = False
        Me.btnMnuUser32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser32.Location = New System.Drawing.Point(8, 34)
        Me.btnMnuUser32.MenuNumber = "32"
        Me.btnMnuUser32.Name = "btnMnuUser32"
        Me.btnMnuUser32.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser32.TabIndex = 1
        Me.btnMnuUser32.Tag = ""
        Me.btnMnuUser32.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser33
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.btnMnuUser33.Appearance = Appearance8
        Me.btnMnuUser33.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser33.ExecuteEnterClick = False
        Me.btnMnuUser33.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser33.Location = New System.Drawing.Point(8, 60)
        Me.btnMnuUser33.MenuNumber = "33"
        Me.btnMnuUser33.Name = "btnMnuUser33"
        Me.btnMnuUser33.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser33.TabIndex = 2
        Me.btnMnuUser33.Tag = ""
        Me.btnMnuUser33.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbUserCustom
        '
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbUserCustom.ContentAreaAppearance = Appearance27
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser65)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser64)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser63)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser62)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser61)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser60)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser59)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser58)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser57)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser56)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser55)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser54)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser53)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser52)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser51)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser45)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser44)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser43)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser42)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser41)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser40)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser39)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser38)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser37)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser36)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser35)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser34)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser33)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser32)
        Me.gpbUserCustom.Controls.Add(Me.btnMnuUser31)
        Appearance7.ForeColor = System.Drawing.Color.Blue
        Me.gpbUserCustom.HeaderAppearance = Appearance7
        Me.gpbUserCustom.Location = New System.Drawing.Point(8, 36)
        Me.gpbUserCustom.Name = "gpbUserCustom"
        Me.gpbUserCustom.Size = New System.Drawing.Size(576, 404)
        Me.gpbUserCustom.TabIndex = 9
        '
        'btnMnuUser65
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.btnMnuUser65.Appearance = Appearance16
        Me.btnMnuUser65.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser65.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser65.ExecuteEnterClick = False
        Me.btnMnuUser65.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser65.Location = New System.Drawing.Point(304, 372)
        Me.btnMnuUser65.MenuNumber = "65"
        Me.btnMnuUser65.Name = "btnMnuUser65"
        Me.btnMnuUser65.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser65.TabIndex = 29
        Me.btnMnuUser65.Tag = ""
        Me.btnMnuUser65.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser64
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.btnMnuUser64.Appearance = Appearance17
        Me.btnMnuUser64.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser64.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser64.ExecuteEnterClick = False
        Me.btnMnuUser64.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser64.Location = New System.Drawing.Point(304, 346)
        Me.btnMnuUser64.MenuNumber = "64"
        Me.btnMnuUser64.Name = "btnMnuUser64"
        Me.btnMnuUser64.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser64.TabIndex = 28
        Me.btnMnuUser64.Tag = ""
        Me.btnMnuUser64.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser63
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.btnMnuUser63.Appearance = Appearance15
        Me.btnMnuUser63.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser63.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser63.ExecuteEnterClick = False
        Me.btnMnuUser63.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser63.Location = New System.Drawing.Point(304, 320)
        Me.btnMnuUser63.MenuNumber = "63"
        Me.btnMnuUser63.Name = "btnMnuUser63"
        Me.btnMnuUser63.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser63.TabIndex = 27
        Me.btnMnuUser63.Tag = ""
        Me.btnMnuUser63.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser62
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.btnMnuUser62.Appearance = Appearance2
        Me.btnMnuUser62.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser62.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser62.ExecuteEnterClick = False
        Me.btnMnuUser62.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser62.Location = New System.Drawing.Point(304, 294)
        Me.btnMnuUser62.MenuNumber = "62"
        Me.btnMnuUser62.Name = "btnMnuUser62"
        Me.btnMnuUser62.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser62.TabIndex = 26
        Me.btnMnuUser62.Tag = ""
        Me.btnMnuUser62.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser61
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.btnMnuUser61.Appearance = Appearance3
        Me.btnMnuUser61.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser61.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser61.ExecuteEnterClick = False
        Me.btnMnuUser61.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser61.Location = New System.Drawing.Point(304, 268)
        Me.btnMnuUser61.MenuNumber = "61"
        Me.btnMnuUser61.Name = "btnMnuUser61"
        Me.btnMnuUser61.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser61.TabIndex = 25
        Me.btnMnuUser61.Tag = ""
        Me.btnMnuUser61.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser60
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.btnMnuUser60.Appearance = Appearance10
        Me.btnMnuUser60.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser60.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser60.ExecuteEnterClick = False
        Me.btnMnuUser60.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser60.Location = New System.Drawing.Point(304, 242)
        Me.btnMnuUser60.MenuNumber = "60"
        Me.btnMnuUser60.Name = "btnMnuUser60"
        Me.btnMnuUser60.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser60.TabIndex = 24
        Me.btnMnuUser60.Tag = ""
        Me.btnMnuUser60.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser59
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.btnMnuUser59.Appearance = Appearance11
        Me.btnMnuUser59.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser59.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser59.ExecuteEnterClick = False
        Me.btnMnuUser59.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser59.Location = New System.Drawing.Point(304, 216)
        Me.btnMnuUser59.MenuNumber = "59"
        Me.btnMnuUser59.Name = "btnMnuUser59"
        Me.btnMnuUser59.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser59.TabIndex = 23
        Me.btnMnuUser59.Tag = ""
        Me.btnMnuUser59.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser58
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.btnMnuUser58.Appearance = Appearance6
        Me.btnMnuUser58.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser58.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser58.ExecuteEnterClick = False
        Me.btnMnuUser58.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser58.Location = New System.Drawing.Point(304, 190)
        Me.btnMnuUser58.MenuNumber = "58"
        Me.btnMnuUser58.Name = "btnMnuUser58"
        Me.btnMnuUser58.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser58.TabIndex = 22
        Me.btnMnuUser58.Tag = ""
        Me.btnMnuUser58.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser57
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.btnMnuUser57.Appearance = Appearance4
        Me.btnMnuUser57.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser57.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser57.ExecuteEnterClick = False
        Me.btnMnuUser57.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser57.Location = New System.Drawing.Point(304, 164)
        Me.btnMnuUser57.MenuNumber = "57"
        Me.btnMnuUser57.Name = "btnMnuUser57"
        Me.btnMnuUser57.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser57.TabIndex = 21
        Me.btnMnuUser57.Tag = ""
        Me.btnMnuUser57.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser56
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.btnMnuUser56.Appearance = Appearance20
        Me.btnMnuUser56.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser56.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser56.ExecuteEnterClick = False
        Me.btnMnuUser56.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser56.Location = New System.Drawing.Point(304, 138)
        Me.btnMnuUser56.MenuNumber = "56"
        Me.btnMnuUser56.Name = "btnMnuUser56"
        Me.btnMnuUser56.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser56.TabIndex = 20
        Me.btnMnuUser56.Tag = ""
        Me.btnMnuUser56.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser55
        '
        Appearance18.TextHAlignAsString = "Left"
        Me.btnMnuUser55.Appearance = Appearance18
        Me.btnMnuUser55.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser55.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser55.ExecuteEnterClick = False
        Me.btnMnuUser55.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser55.Location = New System.Drawing.Point(304, 112)
        Me.btnMnuUser55.MenuNumber = "55"
        Me.btnMnuUser55.Name = "btnMnuUser55"
        Me.btnMnuUser55.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser55.TabIndex = 19
        Me.btnMnuUser55.Tag = ""
        Me.btnMnuUser55.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser54
        '
        Appearance19.TextHAlignAsString = "Left"
        Me.btnMnuUser54.Appearance = Appearance19
        Me.btnMnuUser54.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser54.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser54.ExecuteEnterClick = False
        Me.btnMnuUser54.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser54.Location = New System.Drawing.Point(304, 86)
        Me.btnMnuUser54.MenuNumber = "54"
        Me.btnMnuUser54.Name = "btnMnuUser54"
        Me.btnMnuUser54.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser54.TabIndex = 18
        Me.btnMnuUser54.Tag = ""
        Me.btnMnuUser54.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser53
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.btnMnuUser53.Appearance = Appearance21
        Me.btnMnuUser53.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser53.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser53.ExecuteEnterClick = False
        Me.btnMnuUser53.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser53.Location = New System.Drawing.Point(304, 60)
        Me.btnMnuUser53.MenuNumber = "53"
        Me.btnMnuUser53.Name = "btnMnuUser53"
        Me.btnMnuUser53.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser53.TabIndex = 17
        Me.btnMnuUser53.Tag = ""
        Me.btnMnuUser53.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser52
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.btnMnuUser52.Appearance = Appearance22
        Me.btnMnuUser52.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser52.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser52.ExecuteEnterClick = False
        Me.btnMnuUser52.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser52.Location = New System.Drawing.Point(304, 34)
        Me.btnMnuUser52.MenuNumber = "52"
        Me.btnMnuUser52.Name = "btnMnuUser52"
        Me.btnMnuUser52.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser52.TabIndex = 16
        Me.btnMnuUser52.Tag = ""
        Me.btnMnuUser52.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser51
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.btnMnuUser51.Appearance = Appearance14
        Me.btnMnuUser51.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser51.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser51.ExecuteEnterClick = False
        Me.btnMnuUser51.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser51.Location = New System.Drawing.Point(304, 8)
        Me.btnMnuUser51.MenuNumber = "51"
        Me.btnMnuUser51.Name = "btnMnuUser51"
        Me.btnMnuUser51.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser51.TabIndex = 15
        Me.btnMnuUser51.Tag = ""
        Me.btnMnuUser51.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser45
        '
        Appearance23.TextHAlignAsString = "Left"
        Me.btnMnuUser45.Appearance = Appearance23
        Me.btnMnuUser45.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser45.ExecuteEnterClick = False
        Me.btnMnuUser45.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser45.Location = New System.Drawing.Point(8, 372)
        Me.btnMnuUser45.MenuNumber = "45"
        Me.btnMnuUser45.Name = "btnMnuUser45"
        Me.btnMnuUser45.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser45.TabIndex = 14
        Me.btnMnuUser45.Tag = ""
        Me.btnMnuUser45.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser44
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.btnMnuUser44.Appearance = Appearance24
        Me.btnMnuUser44.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser44.ExecuteEnterClick = False
        Me.btnMnuUser44.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser44.Location = New System.Drawing.Point(8, 346)
        Me.btnMnuUser44.MenuNumber = "44"
        Me.btnMnuUser44.Name = "btnMnuUser44"
        Me.btnMnuUser44.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser44.TabIndex = 13
        Me.btnMnuUser44.Tag = ""
        Me.btnMnuUser44.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser43
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.btnMnuUser43.Appearance = Appearance25
        Me.btnMnuUser43.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser43.ExecuteEnterClick = False
        Me.btnMnuUser43.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser43.Location = New System.Drawing.Point(8, 320)
        Me.btnMnuUser43.MenuNumber = "43"
        Me.btnMnuUser43.Name = "btnMnuUser43"
        Me.btnMnuUser43.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser43.TabIndex = 12
        Me.btnMnuUser43.Tag = ""
        Me.btnMnuUser43.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser42
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.btnMnuUser42.Appearance = Appearance26
        Me.btnMnuUser42.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser42.ExecuteEnterClick = False
        Me.btnMnuUser42.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser42.Location = New System.Drawing.Point(8, 294)
        Me.btnMnuUser42.MenuNumber = "42"
        Me.btnMnuUser42.Name = "btnMnuUser42"
        Me.btnMnuUser42.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser42.TabIndex = 11
        Me.btnMnuUser42.Tag = ""
        Me.btnMnuUser42.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser41
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.btnMnuUser41.Appearance = Appearance12
        Me.btnMnuUser41.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser41.ExecuteEnterClick = False
        Me.btnMnuUser41.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser41.Location = New System.Drawing.Point(8, 268)
        Me.btnMnuUser41.MenuNumber = "41"
        Me.btnMnuUser41.Name = "btnMnuUser41"
        Me.btnMnuUser41.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser41.TabIndex = 10
        Me.btnMnuUser41.Tag = ""
        Me.btnMnuUser41.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser40
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.btnMnuUser40.Appearance = Appearance13
        Me.btnMnuUser40.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser40.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser40.ExecuteEnterClick = False
        Me.btnMnuUser40.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser40.Location = New System.Drawing.Point(8, 242)
        Me.btnMnuUser40.MenuNumber = "40"
        Me.btnMnuUser40.Name = "btnMnuUser40"
        Me.btnMnuUser40.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser40.TabIndex = 9
        Me.btnMnuUser40.Tag = ""
        Me.btnMnuUser40.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser39
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.btnMnuUser39.Appearance = Appearance5
        Me.btnMnuUser39.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser39.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser39.ExecuteEnterClick = False
        Me.btnMnuUser39.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser39.Location = New System.Drawing.Point(8, 216)
        Me.btnMnuUser39.MenuNumber = "39"
        Me.btnMnuUser39.Name = "btnMnuUser39"
        Me.btnMnuUser39.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser39.TabIndex = 8
        Me.btnMnuUser39.Tag = ""
        Me.btnMnuUser39.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser38
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.btnMnuUser38.Appearance = Appearance28
        Me.btnMnuUser38.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser38.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser38.ExecuteEnterClick = False
        Me.btnMnuUser38.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser38.Location = New System.Drawing.Point(8, 190)
        Me.btnMnuUser38.MenuNumber = "38"
        Me.btnMnuUser38.Name = "btnMnuUser38"
        Me.btnMnuUser38.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser38.TabIndex = 7
        Me.btnMnuUser38.Tag = ""
        Me.btnMnuUser38.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser37
        '
        Appearance29.TextHAlignAsString = "Left"
        Me.btnMnuUser37.Appearance = Appearance29
        Me.btnMnuUser37.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser37.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser37.ExecuteEnterClick = False
        Me.btnMnuUser37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser37.Location = New System.Drawing.Point(8, 164)
        Me.btnMnuUser37.MenuNumber = "37"
        Me.btnMnuUser37.Name = "btnMnuUser37"
        Me.btnMnuUser37.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser37.TabIndex = 6
        Me.btnMnuUser37.Tag = ""
        Me.btnMnuUser37.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser36
        '
        Appearance30.TextHAlignAsString = "Left"
        Me.btnMnuUser36.Appearance = Appearance30
        Me.btnMnuUser36.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser36.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser36.ExecuteEnterClick = False
        Me.btnMnuUser36.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser36.Location = New System.Drawing.Point(8, 138)
        Me.btnMnuUser36.MenuNumber = "36"
        Me.btnMnuUser36.Name = "btnMnuUser36"
        Me.btnMnuUser36.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser36.TabIndex = 5
        Me.btnMnuUser36.Tag = ""
        Me.btnMnuUser36.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser35
        '
        Appearance31.TextHAlignAsString = "Left"
        Me.btnMnuUser35.Appearance = Appearance31
        Me.btnMnuUser35.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser35.ExecuteEnterClick = False
        Me.btnMnuUser35.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser35.Location = New System.Drawing.Point(8, 112)
        Me.btnMnuUser35.MenuNumber = "35"
        Me.btnMnuUser35.Name = "btnMnuUser35"
        Me.btnMnuUser35.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser35.TabIndex = 4
        Me.btnMnuUser35.Tag = ""
        Me.btnMnuUser35.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnMnuUser34
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.btnMnuUser34.Appearance = Appearance32
        Me.btnMnuUser34.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnMnuUser34.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnMnuUser34.ExecuteEnterClick = False
        Me.btnMnuUser34.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnMnuUser34.Location = New System.Drawing.Point(8, 86)
        Me.btnMnuUser34.MenuNumber = "34"
        Me.btnMnuUser34.Name = "btnMnuUser34"
        Me.btnMnuUser34.Size = New System.Drawing.Size(265, 26)
        Me.btnMnuUser34.TabIndex = 3
        Me.btnMnuUser34.Tag = ""
        Me.btnMnuUser34.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyMenuPageUserCustom
        '
        Me.Controls.Add(Me.gpbUserCustom)
        Me.Name = "frmNkyMenuPageUserCustom"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbUserCustom, 0)
        CType(Me.gpbUserCustom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbUserCustom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

Imports Jalnorex.Ixvorio.Framework.UI

Partial Class frmNkyMenuPageShoyoShori
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyMenuPageBase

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

    Friend WithEvents gpbShoyoDataOutput As JalnorexGroupBox
    Friend WithEvents lblShoyoDataOutput As JalnorexLabel
    Friend WithEvents lblTokuInfo As JalnorexLabel
    Friend WithEvents gpbTokuInfo As JalnorexGroupBox
    Friend WithEvents gpbShoyoDataInput As JalnorexGroupBox
    Friend WithEvents lblShoyoDataInput As JalnorexLabel
    Friend WithEvents gpdFB As JalnorexGroupBox
    Friend WithEvents lblFB As JalnorexLabel
    Friend WithEvents btnFrmNkyShoyoMeisaiInput As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoFBData As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoMeisaiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoListOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoKinshuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoFurikomiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoTodoke1 As NKyMenuButton
    Friend WithEvents btnFrmNkyTextConvertShoriChoice3 As NKyMenuButton
    Friend WithEvents btnFrmNkyInputSheet2 As NKyMenuButton
    Friend WithEvents btnFrmNkyShoyoChinginOutput As NKyMenuButton
    Friend WithEvents gpdTsudoiShoyo As JalnorexGroupBox
    Friend WithEvents btnFrmNkyCloudShainKakuninShoyo As NKyMenuButton
    Friend WithEvents btnFrmNkyCloudShoyoMeisaiOutput As NKyMenuButton
    Friend WithEvents lblTsudoiShoyo As JalnorexLabel
    Friend WithEvents btnFrmNkyMeisaiLock2 As NKyMenuButton
    Friend WithEvents btnFrmNkyMeisaiAllReCalc2 As NKyMenuButton

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageShoyoShori))
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbShoyoDataOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblShoyoDataOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnFrmNkyShoyoChinginOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoTodoke1 = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoFurikomiOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoKinshuOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoListOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoMeisaiOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.gpdFB = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyShoyoFBData = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.lblFB = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTokuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyMeisaiAllReCalc2 = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyTextConvertShoriChoice3 = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.lblTokuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbShoyoDataInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyMeisaiLock2 = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyShoyoMeisaiInput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.lblShoyoDataInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnFrmNkyInputSheet2 = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.gpdTsudoiShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyCloudShainKakuninShoyo = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.btnFrmNkyCloudShoyoMeisaiOutput = New Jalnorex.Ixvorio.Nky.UI.NKyMenuButton(Me.components)
        Me.lblTsudoiShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.gpbShoyoDataOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShoyoDataOutput.SuspendLayout()
        CType(Me.gpdFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdFB.SuspendLayout()
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTokuInfo.SuspendLayout()
        CType(Me.gpbShoyoDataInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShoyoDataInput.SuspendLayout()
        CType(Me.gpdTsudoiShoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdTsudoiShoyo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "賞与関連処理"
        '
        'gpbShoyoDataOutput
        '
        Appearance137.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbShoyoDataOutput.ContentAreaAppearance = Appearance137
        Me.gpbShoyoDataOutput.Controls.Add(Me.lblShoyoDataOutput)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoChinginOutput)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoTodoke1)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoFurikomiOutput)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoKinshuOutput)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoListOutput)
        Me.gpbShoyoDataOutput.Controls.Add(Me.btnFrmNkyShoyoMeisaiOutput)
        Appearance51.ForeColor = System.Drawing.Color.Blue
        Me.gpbShoyoDataOutput.HeaderAppearance = Appearance51
        Me.gpbShoyoDataOutput.Location = New System.Drawing.Point(308, 54)
        Me.gpbShoyoDataOutput.Name = "gpbShoyoDataOutput"
        Me.gpbShoyoDataOutput.Size = New System.Drawing.Size(280, 208)
        Me.gpbShoyoDataOutput.TabIndex = 19
        '
        'lblShoyoDataOutput
        '
        Appearance109.ImageBackground = CType(resources.GetObject("Appearance2.ImageBackground"), System.Drawing.Image)
        Appearance109.TextHAlignAsString = "Center"
        Appearance109.TextVAlignAsString = "Middle"
        Me.lblShoyoDataOutput.Appearance = Appearance109
        Me.lblShoyoDataOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoDataOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblShoyoDataOutput.Name = "lblShoyoDataOutput"
        Me.lblShoyoDataOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblShoyoDataOutput.TabIndex = 14
        Me.lblShoyoDataOutput.Text = "賞与データ出力"
        '
        'btnFrmNkyShoyoChinginOutput
        '
        Appearance113.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoChinginOutput.Appearance = Appearance113
        Me.btnFrmNkyShoyoChinginOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoChinginOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoChinginOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoChinginOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoChinginOutput.Location = New System.Drawing.Point(8, 174)
        Me.btnFrmNkyShoyoChinginOutput.MenuID = "mnuNkyShoyoChinginOutput"
        Me.btnFrmNkyShoyoChinginOutput.MenuNumber = "66"
        Me.btnFrmNkyShoyoChinginOutput.Name = "btnFrmNkyShoyoChinginOutput"
        Me.btnFrmNkyShoyoChinginOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoChinginOutput.TabIndex = 14
        Me.btnFrmNkyShoyoChinginOutput.Tag = "frmNkyChinginOutput"
        Me.btnFrmNkyShoyoChinginOutput.Text = "66 年間賃金台帳出力"
        Me.btnFrmNkyShoyoChinginOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoTodoke1
        '
        Appearance61.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoTodoke1.Appearance = Appearance61
        Me.btnFrmNkyShoyoTodoke1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoTodoke1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoTodoke1.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoTodoke1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoTodoke1.Location = New System.Drawing.Point(8, 148)
        Me.btnFrmNkyShoyoTodoke1.MenuID = "mnuNkyShoyoTodoke"
        Me.btnFrmNkyShoyoTodoke1.MenuNumber = "65"
        Me.btnFrmNkyShoyoTodoke1.Name = "btnFrmNkyShoyoTodoke1"
        Me.btnFrmNkyShoyoTodoke1.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoTodoke1.TabIndex = 13
        Me.btnFrmNkyShoyoTodoke1.Tag = "frmNkyShoyoTodoke"
        Me.btnFrmNkyShoyoTodoke1.Text = "65 賞与支払届・不支給報告書出力"
        Me.btnFrmNkyShoyoTodoke1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoFurikomiOutput
        '
        Appearance84.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoFurikomiOutput.Appearance = Appearance84
        Me.btnFrmNkyShoyoFurikomiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoFurikomiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoFurikomiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoFurikomiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoFurikomiOutput.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyShoyoFurikomiOutput.MenuID = "mnuNkyShoyoFurikomiOutput"
        Me.btnFrmNkyShoyoFurikomiOutput.MenuNumber = "64"
        Me.btnFrmNkyShoyoFurikomiOutput.Name = "btnFrmNkyShoyoFurikomiOutput"
        Me.btnFrmNkyShoyoFurikomiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoFurikomiOutput.TabIndex = 12
        Me.btnFrmNkyShoyoFurikomiOutput.Tag = "frmNkyShoyoFurikomiOutput"
        Me.btnFrmNkyShoyoFurikomiOutput.Text = "64 賞与振込依頼書出力"
        Me.btnFrmNkyShoyoFurikomiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoKinshuOutput
        '
        Appearance80.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoKinshuOutput.Appearance = Appearance80
        Me.btnFrmNkyShoyoKinshuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoKinshuOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoKinshuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoKinshuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoKinshuOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyShoyoKinshuOutput.MenuID = "mnuNkyShoyoKinshuOutput"
        Me.btnFrmNkyShoyoKinshuOutput.MenuNumber = "63"
        Me.btnFrmNkyShoyoKinshuOutput.Name = "btnFrmNkyShoyoKinshuOutput"
        Me.btnFrmNkyShoyoKinshuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoKinshuOutput.TabIndex = 11
        Me.btnFrmNkyShoyoKinshuOutput.Tag = "frmNkyShoyoKinshuOutput"
        Me.btnFrmNkyShoyoKinshuOutput.Text = "63 賞与金種表出力"
        Me.btnFrmNkyShoyoKinshuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoListOutput
        '
        Appearance157.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoListOutput.Appearance = Appearance157
        Me.btnFrmNkyShoyoListOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoListOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoListOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoListOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoListOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyShoyoListOutput.MenuID = "mnuNkyShoyoListOutput"
        Me.btnFrmNkyShoyoListOutput.MenuNumber = "62"
        Me.btnFrmNkyShoyoListOutput.Name = "btnFrmNkyShoyoListOutput"
        Me.btnFrmNkyShoyoListOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoListOutput.TabIndex = 10
        Me.btnFrmNkyShoyoListOutput.Tag = "frmNkyShoyoListOutput"
        Me.btnFrmNkyShoyoListOutput.Text = "62 賞与一覧表出力"
        Me.btnFrmNkyShoyoListOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoMeisaiOutput
        '
        Appearance171.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoMeisaiOutput.Appearance = Appearance171
        Me.btnFrmNkyShoyoMeisaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoMeisaiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoMeisaiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoMeisaiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyShoyoMeisaiOutput.MenuID = "mnuNkyShoyoMeisaiOutput"
        Me.btnFrmNkyShoyoMeisaiOutput.MenuNumber = "61"
        Me.btnFrmNkyShoyoMeisaiOutput.Name = "btnFrmNkyShoyoMeisaiOutput"
        Me.btnFrmNkyShoyoMeisaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoMeisaiOutput.TabIndex = 9
        Me.btnFrmNkyShoyoMeisaiOutput.Tag = "frmNkyShoyoMeisaiOutput"
        Me.btnFrmNkyShoyoMeisaiOutput.Text = "61 賞与明細書出力"
        Me.btnFrmNkyShoyoMeisaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdFB
        '
        Appearance107.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdFB.ContentAreaAppearance = Appearance107
        Me.gpdFB.Controls.Add(Me.btnFrmNkyShoyoFBData)
        Me.gpdFB.Controls.Add(Me.lblFB)
        Appearance133.ForeColor = System.Drawing.Color.Blue
        Me.gpdFB.HeaderAppearance = Appearance133
        Me.gpdFB.Location = New System.Drawing.Point(12, 184)
        Me.gpdFB.Name = "gpdFB"
        Me.gpdFB.Size = New System.Drawing.Size(280, 78)
        Me.gpdFB.TabIndex = 17
        '
        'btnFrmNkyShoyoFBData
        '
        Appearance117.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoFBData.Appearance = Appearance117
        Me.btnFrmNkyShoyoFBData.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoFBData.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoFBData.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoFBData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoFBData.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyShoyoFBData.MenuID = "mnuNkyShoyoFBData"
        Me.btnFrmNkyShoyoFBData.MenuNumber = "41"
        Me.btnFrmNkyShoyoFBData.Name = "btnFrmNkyShoyoFBData"
        Me.btnFrmNkyShoyoFBData.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoFBData.TabIndex = 8
        Me.btnFrmNkyShoyoFBData.Tag = "frmNkyShoyoFBData"
        Me.btnFrmNkyShoyoFBData.Text = "41 賞与ＦＢデータ作成"
        Me.btnFrmNkyShoyoFBData.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblFB
        '
        Appearance127.ImageBackground = CType(resources.GetObject("Appearance12.ImageBackground"), System.Drawing.Image)
        Appearance127.TextHAlignAsString = "Center"
        Appearance127.TextVAlignAsString = "Middle"
        Me.lblFB.Appearance = Appearance127
        Me.lblFB.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFB.Location = New System.Drawing.Point(0, 2)
        Me.lblFB.Name = "lblFB"
        Me.lblFB.Size = New System.Drawing.Size(280, 38)
        Me.lblFB.TabIndex = 9
        Me.lblFB.Text = "ＦＢデータ作成"
        '
        'gpbTokuInfo
        '
        Appearance125.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbTokuInfo.ContentAreaAppearance = Appearance125
        Me.gpbTokuInfo.Controls.Add(Me.btnFrmNkyMeisaiAllReCalc2)
        Me.gpbTokuInfo.Controls.Add(Me.btnFrmNkyTextConvertShoriChoice3)
        Me.gpbTokuInfo.Controls.Add(Me.lblTokuInfo)
        Appearance147.ForeColor = System.Drawing.Color.Blue
        Me.gpbTokuInfo.HeaderAppearance = Appearance147
        Me.gpbTokuInfo.Location = New System.Drawing.Point(308, 284)
        Me.gpbTokuInfo.Name = "gpbTokuInfo"
        Me.gpbTokuInfo.Size = New System.Drawing.Size(280, 104)
        Me.gpbTokuInfo.TabIndex = 20
        '
        'btnFrmNkyMeisaiAllReCalc2
        '
        Appearance68.TextHAlignAsString = "Left"
        Me.btnFrmNkyMeisaiAllReCalc2.Appearance = Appearance68
        Me.btnFrmNkyMeisaiAllReCalc2.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyMeisaiAllReCalc2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyMeisaiAllReCalc2.ExecuteEnterClick = False
        Me.btnFrmNkyMeisaiAllReCalc2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyMeisaiAllReCalc2.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyMeisaiAllReCalc2.MenuID = "mnuNkyMeisaiAllReCalc2"
        Me.btnFrmNkyMeisaiAllReCalc2.MenuNumber = "72"
        Me.btnFrmNkyMeisaiAllReCalc2.Name = "btnFrmNkyMeisaiAllReCalc2"
        Me.btnFrmNkyMeisaiAllReCalc2.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyMeisaiAllReCalc2.TabIndex = 16
        Me.btnFrmNkyMeisaiAllReCalc2.Tag = "frmNkyMeisaiAllReCalc"
        Me.btnFrmNkyMeisaiAllReCalc2.Text = "72 賞与明細一括再計算"
        Me.btnFrmNkyMeisaiAllReCalc2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyTextConvertShoriChoice3
        '
        Appearance58.TextHAlignAsString = "Left"
        Me.btnFrmNkyTextConvertShoriChoice3.Appearance = Appearance58
        Me.btnFrmNkyTextConvertShoriChoice3.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyTextConvertShoriChoice3.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyTextConvertShoriChoice3.ExecuteEnterClick = False
        Me.btnFrmNkyTextConvertShoriChoice3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyTextConvertShoriChoice3.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyTextConvertShoriChoice3.MenuID = "mnuNkyTextConvertShoriChoice3"
        Me.btnFrmNkyTextConvertShoriChoice3.MenuNumber = "71"
        Me.btnFrmNkyTextConvertShoriChoice3.Name = "btnFrmNkyTextConvertShoriChoice3"
        Me.btnFrmNkyTextConvertShoriChoice3.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyTextConvertShoriChoice3.TabIndex = 15
        Me.btnFrmNkyTextConvertShoriChoice3.Tag = "frmNkyTextConvertShoriChoice"
        Me.btnFrmNkyTextConvertShoriChoice3.Text = "71 テキストファイルコンバート"
        Me.btnFrmNkyTextConvertShoriChoice3.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTokuInfo
        '
        Appearance66.ImageBackground = CType(resources.GetObject("Appearance17.ImageBackground"), System.Drawing.Image)
        Appearance66.TextHAlignAsString = "Center"
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblTokuInfo.Appearance = Appearance66
        Me.lblTokuInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokuInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblTokuInfo.Name = "lblTokuInfo"
        Me.lblTokuInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblTokuInfo.TabIndex = 6
        Me.lblTokuInfo.Text = "特別処理"
        '
        'gpbShoyoDataInput
        '
        Appearance77.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbShoyoDataInput.ContentAreaAppearance = Appearance77
        Me.gpbShoyoDataInput.Controls.Add(Me.btnFrmNkyMeisaiLock2)
        Me.gpbShoyoDataInput.Controls.Add(Me.btnFrmNkyShoyoMeisaiInput)
        Me.gpbShoyoDataInput.Controls.Add(Me.lblShoyoDataInput)
        Me.gpbShoyoDataInput.Controls.Add(Me.btnFrmNkyInputSheet2)
        Appearance145.ForeColor = System.Drawing.Color.Blue
        Me.gpbShoyoDataInput.HeaderAppearance = Appearance145
        Me.gpbShoyoDataInput.Location = New System.Drawing.Point(12, 54)
        Me.gpbShoyoDataInput.Name = "gpbShoyoDataInput"
        Me.gpbShoyoDataInput.Size = New System.Drawing.Size(280, 126)
        Me.gpbShoyoDataInput.TabIndex = 16
        '
        'btnFrmNkyMeisaiLock2
        '
        Appearance10.TextHAlignAsString = "Left"
        Me.btnFrmNkyMeisaiLock2.Appearance = Appearance10
        Me.btnFrmNkyMeisaiLock2.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyMeisaiLock2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyMeisaiLock2.ExecuteEnterClick = False
        Me.btnFrmNkyMeisaiLock2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyMeisaiLock2.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyMeisaiLock2.MenuID = "mnuNkyMeisaiLock2"
        Me.btnFrmNkyMeisaiLock2.MenuNumber = "33"
        Me.btnFrmNkyMeisaiLock2.Name = "btnFrmNkyMeisaiLock2"
        Me.btnFrmNkyMeisaiLock2.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyMeisaiLock2.TabIndex = 8
        Me.btnFrmNkyMeisaiLock2.Tag = "frmNkyMeisaiLock"
        Me.btnFrmNkyMeisaiLock2.Text = "33 賞与明細一括ロック"
        Me.btnFrmNkyMeisaiLock2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyShoyoMeisaiInput
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.btnFrmNkyShoyoMeisaiInput.Appearance = Appearance9
        Me.btnFrmNkyShoyoMeisaiInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyShoyoMeisaiInput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyShoyoMeisaiInput.ExecuteEnterClick = False
        Me.btnFrmNkyShoyoMeisaiInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyShoyoMeisaiInput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyShoyoMeisaiInput.MenuID = "mnuNkyShoyoMeisaiInput"
        Me.btnFrmNkyShoyoMeisaiInput.MenuNumber = "31"
        Me.btnFrmNkyShoyoMeisaiInput.Name = "btnFrmNkyShoyoMeisaiInput"
        Me.btnFrmNkyShoyoMeisaiInput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyShoyoMeisaiInput.TabIndex = 6
        Me.btnFrmNkyShoyoMeisaiInput.Tag = "frmNkyShoyoMeisaiInput"
        Me.btnFrmNkyShoyoMeisaiInput.Text = "31 賞与明細入力"
        Me.btnFrmNkyShoyoMeisaiInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblShoyoDataInput
        '
        Appearance22.ImageBackground = CType(resources.GetObject("Appearance22.ImageBackground"), System.Drawing.Image)
        Appearance22.TextHAlignAsString = "Center"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblShoyoDataInput.Appearance = Appearance22
        Me.lblShoyoDataInput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoDataInput.Location = New System.Drawing.Point(0, 2)
        Me.lblShoyoDataInput.Name = "lblShoyoDataInput"
        Me.lblShoyoDataInput.Size = New System.Drawing.Size(280, 38)
        Me.lblShoyoDataInput.TabIndex = 5
        Me.lblShoyoDataInput.Text = "賞与データ入力"
        '
        'btnFrmNkyInputSheet2
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.btnFrmNkyInputSheet2.Appearance = Appearance24
        Me.btnFrmNkyInputSheet2.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyInputSheet2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyInputSheet2.ExecuteEnterClick = False
        Me.btnFrmNkyInputSheet2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyInputSheet2.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyInputSheet2.MenuID = "mnuNkyShoyoInputSheet"
        Me.btnFrmNkyInputSheet2.MenuNumber = "32"
        Me.btnFrmNkyInputSheet2.Name = "btnFrmNkyInputSheet2"
        Me.btnFrmNkyInputSheet2.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyInputSheet2.TabIndex = 7
        Me.btnFrmNkyInputSheet2.Tag = "frmNkyShoyoInputSheet"
        Me.btnFrmNkyInputSheet2.Text = "32 賞与明細一括入力"
        Me.btnFrmNkyInputSheet2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdTsudoiShoyo
        '
        Appearance153.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdTsudoiShoyo.ContentAreaAppearance = Appearance153
        Me.gpdTsudoiShoyo.Controls.Add(Me.btnFrmNkyCloudShainKakuninShoyo)
        Me.gpdTsudoiShoyo.Controls.Add(Me.btnFrmNkyCloudShoyoMeisaiOutput)
        Me.gpdTsudoiShoyo.Controls.Add(Me.lblTsudoiShoyo)
        Appearance139.ForeColor = System.Drawing.Color.Blue
        Me.gpdTsudoiShoyo.HeaderAppearance = Appearance139
        Me.gpdTsudoiShoyo.Location = New System.Drawing.Point(12, 284)
        Me.gpdTsudoiShoyo.Name = "gpdTsudoiShoyo"
        Me.gpdTsudoiShoyo.Size = New System.Drawing.Size(280, 104)
        Me.gpdTsudoiShoyo.TabIndex = 18
        '
        'btnFrmNkyCloudShainKakuninShoyo
        '
        Appearance141.TextHAlignAsString = "Left"
        Me.btnFrmNkyCloudShainKakuninShoyo.Appearance = Appearance141
        Me.btnFrmNkyCloudShainKakuninShoyo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyCloudShainKakuninShoyo.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyCloudShainKakuninShoyo.ExecuteEnterClick = False
        Me.btnFrmNkyCloudShainKakuninShoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyCloudShainKakuninShoyo.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyCloudShainKakuninShoyo.MenuID = "mnuNkyCloudShainKakuninShoyo"
        Me.btnFrmNkyCloudShainKakuninShoyo.MenuNumber = "52"
        Me.btnFrmNkyCloudShainKakuninShoyo.Name = "btnFrmNkyCloudShainKakuninShoyo"
        Me.btnFrmNkyCloudShainKakuninShoyo.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyCloudShainKakuninShoyo.TabIndex = 1
        Me.btnFrmNkyCloudShainKakuninShoyo.Tag = "frmNkyShainInputCheck"
        Me.btnFrmNkyCloudShainKakuninShoyo.Text = "52 社員情報登録状況確認"
        Me.btnFrmNkyCloudShainKakuninShoyo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyCloudShoyoMeisaiOutput
        '
        Appearance143.TextHAlignAsString = "Left"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Appearance = Appearance143
        Me.btnFrmNkyCloudShoyoMeisaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyCloudShoyoMeisaiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyCloudShoyoMeisaiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyCloudShoyoMeisaiOutput.MenuID = "mnuNkyCloudShoyoMeisaiOutput"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.MenuNumber = "51"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Name = "btnFrmNkyCloudShoyoMeisaiOutput"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyCloudShoyoMeisaiOutput.TabIndex = 0
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Tag = "frmNkyShoyoMeisaiOutput"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.Text = "51 【クラウド】賞与明細書出力"
        Me.btnFrmNkyCloudShoyoMeisaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTsudoiShoyo
        '
        Appearance149.ImageBackground = CType(resources.GetObject("Appearance28.ImageBackground"), System.Drawing.Image)
        Appearance149.TextHAlignAsString = "Center"
        Appearance149.TextVAlignAsString = "Middle"
        Me.lblTsudoiShoyo.Appearance = Appearance149
        Me.lblTsudoiShoyo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTsudoiShoyo.Location = New System.Drawing.Point(0, 2)
        Me.lblTsudoiShoyo.Name = "lblTsudoiShoyo"
        Me.lblTsudoiShoyo.Size = New System.Drawing.Size(280, 38)
        Me.lblTsudoiShoyo.TabIndex = 9
        Me.lblTsudoiShoyo.Text = "集い連携"
        '
        'frmNkyMenuPageShoyoShori
        '
        Me.Controls.Add(Me.gpdTsudoiShoyo)
        Me.Controls.Add(Me.gpbShoyoDataOutput)
        Me.Controls.Add(Me.gpdFB)
        Me.Controls.Add(Me.gpbTokuInfo)
        Me.Controls.Add(Me.gpbShoyoDataInput)
        Me.Name = "frmNkyMenuPageShoyoShori"
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbShoyoDataInput, 0)
        Me.Controls.SetChildIndex(Me.gpbTokuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpdFB, 0)
        Me.Controls.SetChildIndex(Me.gpbShoyoDataOutput, 0)
        Me.Controls.SetChildIndex(Me.gpdTsudoiShoyo, 0)
        CType(Me.gpbShoyoDataOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShoyoDataOutput.ResumeLayout(False)
        CType(Me.gpdFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdFB.ResumeLayout(False)
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTokuInfo.ResumeLayout(False)
        CType(Me.gpbShoyoDataInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShoyoDataInput.ResumeLayout(False)
        CType(Me.gpdTsudoiShoyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdTsudoiShoyo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

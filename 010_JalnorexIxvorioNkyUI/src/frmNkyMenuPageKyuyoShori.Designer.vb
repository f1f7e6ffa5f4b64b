Partial Class frmNkyMenuPageKyuyoShori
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyMenuPageKyuyoShori))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpdFB = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyJuminzeiFBData = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoFBData = New NKyMenuButton(Me.components)
        Me.lblFB = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTokuInfo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyMeisaiAllReCalc1 = New NKyMenuButton(Me.components)
        Me.btnFrmNkyTextConvertShoriChoice2 = New NKyMenuButton(Me.components)
        Me.lblTokuInfo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKyuyoInfo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.btnFrmNkyMeisaiLock1 = New NKyMenuButton(Me.components)
        Me.btnFrmNkyAmanoImport = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoMeisaiInput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyInputSheet1 = New NKyMenuButton(Me.components)
        Me.lblKyuyoInfo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpdKyuyoDataOutput = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKyuyoDataOutput = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnFrmNkyKyuyoChinginOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyTankaOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyFurikomiIraiOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKintaiMeisaiOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyJuminzeiOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKinshuOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoListOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyKyuyoMeisaiOutput = New NKyMenuButton(Me.components)
        Me.gpdTsudoiKyuyo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblTsudoiKyuyo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnFrmNkyCloudKyuyoMeisaiOutput = New NKyMenuButton(Me.components)
        Me.btnFrmNkyCloudShainKakuninKyuyo = New NKyMenuButton(Me.components)
        CType(Me.gpdFB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdFB.SuspendLayout()
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTokuInfo.SuspendLayout()
        CType(Me.gpbKyuyoInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKyuyoInfo.SuspendLayout()
        CType(Me.gpdKyuyoDataOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdKyuyoDataOutput.SuspendLayout()
        CType(Me.gpdTsudoiKyuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdTsudoiKyuyo.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Text = "給与関連処理"
        '
        'gpdFB
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdFB.ContentAreaAppearance = Appearance1
        Me.gpdFB.Controls.Add(Me.btnFrmNkyJuminzeiFBData)
        Me.gpdFB.Controls.Add(Me.btnFrmNkyKyuyoFBData)
        Me.gpdFB.Controls.Add(Me.lblFB)
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpdFB.HeaderAppearance = Appearance5
        Me.gpdFB.Location = New System.Drawing.Point(12, 210)
        Me.gpdFB.Name = "gpdFB"
        Me.gpdFB.Size = New System.Drawing.Size(280, 104)
        Me.gpdFB.TabIndex = 13
        '
        'btnFrmNkyJuminzeiFBData
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.btnFrmNkyJuminzeiFBData.Appearance = Appearance2
        Me.btnFrmNkyJuminzeiFBData.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyJuminzeiFBData.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyJuminzeiFBData.ExecuteEnterClick = False
        Me.btnFrmNkyJuminzeiFBData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyJuminzeiFBData.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyJuminzeiFBData.MenuID = "mnuNkyJuminzeiFBData"
        Me.btnFrmNkyJuminzeiFBData.MenuNumber = "42"
        Me.btnFrmNkyJuminzeiFBData.Name = "btnFrmNkyJuminzeiFBData"
        Me.btnFrmNkyJuminzeiFBData.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyJuminzeiFBData.TabIndex = 9
        Me.btnFrmNkyJuminzeiFBData.Tag = "frmNkyJuminzeiFBData"
        Me.btnFrmNkyJuminzeiFBData.Text = "42 住民税ＦＢデータ作成"
        Me.btnFrmNkyJuminzeiFBData.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoFBData
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoFBData.Appearance = Appearance3
        Me.btnFrmNkyKyuyoFBData.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoFBData.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoFBData.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoFBData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoFBData.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyKyuyoFBData.MenuID = "mnuNkyKyuyoFBData"
        Me.btnFrmNkyKyuyoFBData.MenuNumber = "41"
        Me.btnFrmNkyKyuyoFBData.Name = "btnFrmNkyKyuyoFBData"
        Me.btnFrmNkyKyuyoFBData.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoFBData.TabIndex = 8
        Me.btnFrmNkyKyuyoFBData.Tag = "frmNkyKyuyoFBData"
        Me.btnFrmNkyKyuyoFBData.Text = "41 給与ＦＢデータ作成"
        Me.btnFrmNkyKyuyoFBData.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblFB
        '
        Appearance4.ImageBackground = CType(resources.GetObject("Appearance4.ImageBackground"), System.Drawing.Image)
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblFB.Appearance = Appearance4
        Me.lblFB.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFB.Location = New System.Drawing.Point(0, 2)
        Me.lblFB.Name = "lblFB"
        Me.lblFB.Size = New System.Drawing.Size(280, 38)
        Me.lblFB.TabIndex = 9
        Me.lblFB.Text = "ＦＢデータ作成"
        '
        'gpbTokuInfo
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbTokuInfo.ContentAreaAppearance = Appearance6
        Me.gpbTokuInfo.Controls.Add(Me.btnFrmNkyMeisaiAllReCalc1)
        Me.gpbTokuInfo.Controls.Add(Me.btnFrmNkyTextConvertShoriChoice2)
        Me.gpbTokuInfo.Controls.Add(Me.lblTokuInfo)
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.gpbTokuInfo.HeaderAppearance = Appearance10
        Me.gpbTokuInfo.Location = New System.Drawing.Point(308, 324)
        Me.gpbTokuInfo.Name = "gpbTokuInfo"
        Me.gpbTokuInfo.Size = New System.Drawing.Size(280, 104)
        Me.gpbTokuInfo.TabIndex = 16
        '
        'btnFrmNkyMeisaiAllReCalc1
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.btnFrmNkyMeisaiAllReCalc1.Appearance = Appearance7
        Me.btnFrmNkyMeisaiAllReCalc1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyMeisaiAllReCalc1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyMeisaiAllReCalc1.ExecuteEnterClick = False
        Me.btnFrmNkyMeisaiAllReCalc1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyMeisaiAllReCalc1.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyMeisaiAllReCalc1.MenuID = "mnuNkyMeisaiAllReCalc1"
        Me.btnFrmNkyMeisaiAllReCalc1.MenuNumber = "72"
        Me.btnFrmNkyMeisaiAllReCalc1.Name = "btnFrmNkyMeisaiAllReCalc1"
        Me.btnFrmNkyMeisaiAllReCalc1.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyMeisaiAllReCalc1.TabIndex = 19
        Me.btnFrmNkyMeisaiAllReCalc1.Tag = "frmNkyMeisaiAllReCalc"
        Me.btnFrmNkyMeisaiAllReCalc1.Text = "72 給与明細一括再計算"
        Me.btnFrmNkyMeisaiAllReCalc1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyTextConvertShoriChoice2
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.btnFrmNkyTextConvertShoriChoice2.Appearance = Appearance8
        Me.btnFrmNkyTextConvertShoriChoice2.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyTextConvertShoriChoice2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyTextConvertShoriChoice2.ExecuteEnterClick = False
        Me.btnFrmNkyTextConvertShoriChoice2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyTextConvertShoriChoice2.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyTextConvertShoriChoice2.MenuID = "mnuNkyTextConvertShoriChoice2"
        Me.btnFrmNkyTextConvertShoriChoice2.MenuNumber = "71"
        Me.btnFrmNkyTextConvertShoriChoice2.Name = "btnFrmNkyTextConvertShoriChoice2"
        Me.btnFrmNkyTextConvertShoriChoice2.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyTextConvertShoriChoice2.TabIndex = 18
        Me.btnFrmNkyTextConvertShoriChoice2.Tag = "frmNkyTextConvertShoriChoice"
        Me.btnFrmNkyTextConvertShoriChoice2.Text = "71 テキストファイルコンバート"
        Me.btnFrmNkyTextConvertShoriChoice2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblTokuInfo
        '
        Appearance9.ImageBackground = CType(resources.GetObject("Appearance9.ImageBackground"), System.Drawing.Image)
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblTokuInfo.Appearance = Appearance9
        Me.lblTokuInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTokuInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblTokuInfo.Name = "lblTokuInfo"
        Me.lblTokuInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblTokuInfo.TabIndex = 6
        Me.lblTokuInfo.Text = "特別処理"
        '
        'gpbKyuyoInfo
        '
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpbKyuyoInfo.ContentAreaAppearance = Appearance11
        Me.gpbKyuyoInfo.Controls.Add(Me.btnFrmNkyMeisaiLock1)
        Me.gpbKyuyoInfo.Controls.Add(Me.btnFrmNkyAmanoImport)
        Me.gpbKyuyoInfo.Controls.Add(Me.btnFrmNkyKyuyoMeisaiInput)
        Me.gpbKyuyoInfo.Controls.Add(Me.btnFrmNkyInputSheet1)
        Me.gpbKyuyoInfo.Controls.Add(Me.lblKyuyoInfo)
        Appearance17.ForeColor = System.Drawing.Color.Blue
        Me.gpbKyuyoInfo.HeaderAppearance = Appearance17
        Me.gpbKyuyoInfo.Location = New System.Drawing.Point(12, 54)
        Me.gpbKyuyoInfo.Name = "gpbKyuyoInfo"
        Me.gpbKyuyoInfo.Size = New System.Drawing.Size(280, 152)
        Me.gpbKyuyoInfo.TabIndex = 12
        '
        'btnFrmNkyMeisaiLock1
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.btnFrmNkyMeisaiLock1.Appearance = Appearance12
        Me.btnFrmNkyMeisaiLock1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyMeisaiLock1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyMeisaiLock1.ExecuteEnterClick = False
        Me.btnFrmNkyMeisaiLock1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyMeisaiLock1.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyMeisaiLock1.MenuID = "mnuNkyMeisaiLock1"
        Me.btnFrmNkyMeisaiLock1.MenuNumber = "34"
        Me.btnFrmNkyMeisaiLock1.Name = "btnFrmNkyMeisaiLock1"
        Me.btnFrmNkyMeisaiLock1.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyMeisaiLock1.TabIndex = 9
        Me.btnFrmNkyMeisaiLock1.Tag = "frmNkyMeisaiLock"
        Me.btnFrmNkyMeisaiLock1.Text = "34 給与明細一括ロック"
        Me.btnFrmNkyMeisaiLock1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyAmanoImport
        '
        Appearance13.TextHAlignAsString = "Left"
        Me.btnFrmNkyAmanoImport.Appearance = Appearance13
        Me.btnFrmNkyAmanoImport.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyAmanoImport.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyAmanoImport.ExecuteEnterClick = False
        Me.btnFrmNkyAmanoImport.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyAmanoImport.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyAmanoImport.MenuID = "mnuNkyAmanoImport"
        Me.btnFrmNkyAmanoImport.MenuNumber = "33"
        Me.btnFrmNkyAmanoImport.Name = "btnFrmNkyAmanoImport"
        Me.btnFrmNkyAmanoImport.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyAmanoImport.TabIndex = 8
        Me.btnFrmNkyAmanoImport.Tag = "frmNkyInputSheet"
        Me.btnFrmNkyAmanoImport.Text = "33 アマノ・クロノス勤怠管理システムデータ取込"
        Me.btnFrmNkyAmanoImport.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoMeisaiInput
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoMeisaiInput.Appearance = Appearance14
        Me.btnFrmNkyKyuyoMeisaiInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoMeisaiInput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoMeisaiInput.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoMeisaiInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoMeisaiInput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyKyuyoMeisaiInput.MenuID = "mnuNkyKyuyoMeisaiInput"
        Me.btnFrmNkyKyuyoMeisaiInput.MenuNumber = "31"
        Me.btnFrmNkyKyuyoMeisaiInput.Name = "btnFrmNkyKyuyoMeisaiInput"
        Me.btnFrmNkyKyuyoMeisaiInput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoMeisaiInput.TabIndex = 6
        Me.btnFrmNkyKyuyoMeisaiInput.Tag = "frmNkyKyuyoMeisaiInput"
        Me.btnFrmNkyKyuyoMeisaiInput.Text = "31 給与明細入力"
        Me.btnFrmNkyKyuyoMeisaiInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyInputSheet1
        '
        Appearance15.TextHAlignAsString = "Left"
        Me.btnFrmNkyInputSheet1.Appearance = Appearance15
        Me.btnFrmNkyInputSheet1.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyInputSheet1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyInputSheet1.ExecuteEnterClick = False
        Me.btnFrmNkyInputSheet1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyInputSheet1.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyInputSheet1.MenuID = "mnuNkyInputSheet"
        Me.btnFrmNkyInputSheet1.MenuNumber = "32"
        Me.btnFrmNkyInputSheet1.Name = "btnFrmNkyInputSheet1"
        Me.btnFrmNkyInputSheet1.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyInputSheet1.TabIndex = 7
        Me.btnFrmNkyInputSheet1.Tag = "frmNkyInputSheet"
        Me.btnFrmNkyInputSheet1.Text = "32 給与明細一括入力"
        Me.btnFrmNkyInputSheet1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblKyuyoInfo
        '
        Appearance16.ImageBackground = CType(resources.GetObject("Appearance16.ImageBackground"), System.Drawing.Image)
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKyuyoInfo.Appearance = Appearance16
        Me.lblKyuyoInfo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoInfo.Location = New System.Drawing.Point(0, 2)
        Me.lblKyuyoInfo.Name = "lblKyuyoInfo"
        Me.lblKyuyoInfo.Size = New System.Drawing.Size(280, 38)
        Me.lblKyuyoInfo.TabIndex = 5
        Me.lblKyuyoInfo.Text = "給与データ入力"
        '
        'gpdKyuyoDataOutput
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdKyuyoDataOutput.ContentAreaAppearance = Appearance18
        Me.gpdKyuyoDataOutput.Controls.Add(Me.lblKyuyoDataOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyKyuyoChinginOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyTankaOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyFurikomiIraiOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyKintaiMeisaiOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyJuminzeiOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyKinshuOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyKyuyoListOutput)
        Me.gpdKyuyoDataOutput.Controls.Add(Me.btnFrmNkyKyuyoMeisaiOutput)
        Appearance28.ForeColor = System.Drawing.Color.Blue
        Me.gpdKyuyoDataOutput.HeaderAppearance = Appearance28
        Me.gpdKyuyoDataOutput.Location = New System.Drawing.Point(308, 54)
        Me.gpdKyuyoDataOutput.Name = "gpdKyuyoDataOutput"
        Me.gpdKyuyoDataOutput.Size = New System.Drawing.Size(280, 260)
        Me.gpdKyuyoDataOutput.TabIndex = 15
        '
        'lblKyuyoDataOutput
        '
        Appearance19.ImageBackground = CType(resources.GetObject("Appearance19.ImageBackground"), System.Drawing.Image)
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKyuyoDataOutput.Appearance = Appearance19
        Me.lblKyuyoDataOutput.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoDataOutput.Location = New System.Drawing.Point(0, 2)
        Me.lblKyuyoDataOutput.Name = "lblKyuyoDataOutput"
        Me.lblKyuyoDataOutput.Size = New System.Drawing.Size(280, 38)
        Me.lblKyuyoDataOutput.TabIndex = 14
        Me.lblKyuyoDataOutput.Text = "給与データ出力"
        '
        'btnFrmNkyKyuyoChinginOutput
        '
        Appearance20.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoChinginOutput.Appearance = Appearance20
        Me.btnFrmNkyKyuyoChinginOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoChinginOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoChinginOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoChinginOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoChinginOutput.Location = New System.Drawing.Point(8, 226)
        Me.btnFrmNkyKyuyoChinginOutput.MenuID = "mnuNkyKyuyoChinginOutput"
        Me.btnFrmNkyKyuyoChinginOutput.MenuNumber = "68"
        Me.btnFrmNkyKyuyoChinginOutput.Name = "btnFrmNkyKyuyoChinginOutput"
        Me.btnFrmNkyKyuyoChinginOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoChinginOutput.TabIndex = 17
        Me.btnFrmNkyKyuyoChinginOutput.Tag = "frmNkyChinginOutput"
        Me.btnFrmNkyKyuyoChinginOutput.Text = "68 年間賃金台帳出力"
        Me.btnFrmNkyKyuyoChinginOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyTankaOutput
        '
        Appearance21.TextHAlignAsString = "Left"
        Me.btnFrmNkyTankaOutput.Appearance = Appearance21
        Me.btnFrmNkyTankaOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyTankaOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyTankaOutput.ExecuteEnterClick = False
        Me.btnFrmNkyTankaOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyTankaOutput.Location = New System.Drawing.Point(8, 200)
        Me.btnFrmNkyTankaOutput.MenuID = "mnuNkyTankaOutput"
        Me.btnFrmNkyTankaOutput.MenuNumber = "67"
        Me.btnFrmNkyTankaOutput.Name = "btnFrmNkyTankaOutput"
        Me.btnFrmNkyTankaOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyTankaOutput.TabIndex = 16
        Me.btnFrmNkyTankaOutput.Tag = "frmNkyTankaOutput"
        Me.btnFrmNkyTankaOutput.Text = "67 単価・手当・控除一覧表出力"
        Me.btnFrmNkyTankaOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyFurikomiIraiOutput
        '
        Appearance22.TextHAlignAsString = "Left"
        Me.btnFrmNkyFurikomiIraiOutput.Appearance = Appearance22
        Me.btnFrmNkyFurikomiIraiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyFurikomiIraiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyFurikomiIraiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyFurikomiIraiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyFurikomiIraiOutput.Location = New System.Drawing.Point(8, 174)
        Me.btnFrmNkyFurikomiIraiOutput.MenuID = "mnuNkyFurikomiIraiOutput"
        Me.btnFrmNkyFurikomiIraiOutput.MenuNumber = "66"
        Me.btnFrmNkyFurikomiIraiOutput.Name = "btnFrmNkyFurikomiIraiOutput"
        Me.btnFrmNkyFurikomiIraiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyFurikomiIraiOutput.TabIndex = 15
        Me.btnFrmNkyFurikomiIraiOutput.Tag = "frmNkyFurikomiIraiOutput"
        Me.btnFrmNkyFurikomiIraiOutput.Text = "66 給与振込依頼書出力"
        Me.btnFrmNkyFurikomiIraiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKintaiMeisaiOutput
        '
        Appearance23.TextHAlignAsString = "Left"
        Me.btnFrmNkyKintaiMeisaiOutput.Appearance = Appearance23
        Me.btnFrmNkyKintaiMeisaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKintaiMeisaiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKintaiMeisaiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKintaiMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKintaiMeisaiOutput.Location = New System.Drawing.Point(8, 148)
        Me.btnFrmNkyKintaiMeisaiOutput.MenuID = "mnuNkyKintaiMeisaiOutput"
        Me.btnFrmNkyKintaiMeisaiOutput.MenuNumber = "65"
        Me.btnFrmNkyKintaiMeisaiOutput.Name = "btnFrmNkyKintaiMeisaiOutput"
        Me.btnFrmNkyKintaiMeisaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKintaiMeisaiOutput.TabIndex = 14
        Me.btnFrmNkyKintaiMeisaiOutput.Tag = "frmNkyKintaiMeisaiOutput"
        Me.btnFrmNkyKintaiMeisaiOutput.Text = "65 勤怠明細表出力"
        Me.btnFrmNkyKintaiMeisaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyJuminzeiOutput
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.btnFrmNkyJuminzeiOutput.Appearance = Appearance24
        Me.btnFrmNkyJuminzeiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyJuminzeiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyJuminzeiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyJuminzeiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyJuminzeiOutput.Location = New System.Drawing.Point(8, 122)
        Me.btnFrmNkyJuminzeiOutput.MenuID = "mnuNkyJuminzeiOutput"
        Me.btnFrmNkyJuminzeiOutput.MenuNumber = "64"
        Me.btnFrmNkyJuminzeiOutput.Name = "btnFrmNkyJuminzeiOutput"
        Me.btnFrmNkyJuminzeiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyJuminzeiOutput.TabIndex = 13
        Me.btnFrmNkyJuminzeiOutput.Tag = "frmNkyJuminzeiOutput"
        Me.btnFrmNkyJuminzeiOutput.Text = "64 徴収住民税一覧表出力"
        Me.btnFrmNkyJuminzeiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKinshuOutput
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.btnFrmNkyKinshuOutput.Appearance = Appearance25
        Me.btnFrmNkyKinshuOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKinshuOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKinshuOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKinshuOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKinshuOutput.Location = New System.Drawing.Point(8, 96)
        Me.btnFrmNkyKinshuOutput.MenuID = "mnuNkyKinshuOutput"
        Me.btnFrmNkyKinshuOutput.MenuNumber = "63"
        Me.btnFrmNkyKinshuOutput.Name = "btnFrmNkyKinshuOutput"
        Me.btnFrmNkyKinshuOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKinshuOutput.TabIndex = 12
        Me.btnFrmNkyKinshuOutput.Tag = "frmNkyKinshuOutput"
        Me.btnFrmNkyKinshuOutput.Text = "63 給与金種表出力"
        Me.btnFrmNkyKinshuOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoListOutput
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoListOutput.Appearance = Appearance26
        Me.btnFrmNkyKyuyoListOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoListOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoListOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoListOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoListOutput.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyKyuyoListOutput.MenuID = "mnuNkyKyuyoListOutput"
        Me.btnFrmNkyKyuyoListOutput.MenuNumber = "62"
        Me.btnFrmNkyKyuyoListOutput.Name = "btnFrmNkyKyuyoListOutput"
        Me.btnFrmNkyKyuyoListOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoListOutput.TabIndex = 11
        Me.btnFrmNkyKyuyoListOutput.Tag = "frmNkyKyuyoListOutput"
        Me.btnFrmNkyKyuyoListOutput.Text = "62 給与一覧表出力"
        Me.btnFrmNkyKyuyoListOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyKyuyoMeisaiOutput
        '
        Appearance27.TextHAlignAsString = "Left"
        Me.btnFrmNkyKyuyoMeisaiOutput.Appearance = Appearance27
        Me.btnFrmNkyKyuyoMeisaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyKyuyoMeisaiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyKyuyoMeisaiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyKyuyoMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyKyuyoMeisaiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyKyuyoMeisaiOutput.MenuID = "mnuNkyKyuyoMeisaiOutput"
        Me.btnFrmNkyKyuyoMeisaiOutput.MenuNumber = "61"
        Me.btnFrmNkyKyuyoMeisaiOutput.Name = "btnFrmNkyKyuyoMeisaiOutput"
        Me.btnFrmNkyKyuyoMeisaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyKyuyoMeisaiOutput.TabIndex = 10
        Me.btnFrmNkyKyuyoMeisaiOutput.Tag = "frmNkyKyuyoMeisaiOutput"
        Me.btnFrmNkyKyuyoMeisaiOutput.Text = "61 給与明細書出力"
        Me.btnFrmNkyKyuyoMeisaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpdTsudoiKyuyo
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.gpdTsudoiKyuyo.ContentAreaAppearance = Appearance29
        Me.gpdTsudoiKyuyo.Controls.Add(Me.lblTsudoiKyuyo)
        Me.gpdTsudoiKyuyo.Controls.Add(Me.btnFrmNkyCloudKyuyoMeisaiOutput)
        Me.gpdTsudoiKyuyo.Controls.Add(Me.btnFrmNkyCloudShainKakuninKyuyo)
        Appearance33.ForeColor = System.Drawing.Color.Blue
        Me.gpdTsudoiKyuyo.HeaderAppearance = Appearance33
        Me.gpdTsudoiKyuyo.Location = New System.Drawing.Point(12, 324)
        Me.gpdTsudoiKyuyo.Name = "gpdTsudoiKyuyo"
        Me.gpdTsudoiKyuyo.Size = New System.Drawing.Size(280, 104)
        Me.gpdTsudoiKyuyo.TabIndex = 14
        '
        'lblTsudoiKyuyo
        '
        Appearance30.ImageBackground = CType(resources.GetObject("Appearance30.ImageBackground"), System.Drawing.Image)
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblTsudoiKyuyo.Appearance = Appearance30
        Me.lblTsudoiKyuyo.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTsudoiKyuyo.Location = New System.Drawing.Point(0, 2)
        Me.lblTsudoiKyuyo.Name = "lblTsudoiKyuyo"
        Me.lblTsudoiKyuyo.Size = New System.Drawing.Size(280, 38)
        Me.lblTsudoiKyuyo.TabIndex = 17
        Me.lblTsudoiKyuyo.Text = "集い連携"
        '
        'btnFrmNkyCloudKyuyoMeisaiOutput
        '
        Appearance31.TextHAlignAsString = "Left"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Appearance = Appearance31
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.ExecuteEnterClick = False
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Location = New System.Drawing.Point(8, 44)
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.MenuID = "mnuNkyCloudKyuyoMeisaiOutput"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.MenuNumber = "51"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Name = "btnFrmNkyCloudKyuyoMeisaiOutput"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.TabIndex = 0
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Tag = "frmNkyKyuyoMeisaiOutput"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.Text = "51 【クラウド】給与明細書出力"
        Me.btnFrmNkyCloudKyuyoMeisaiOutput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFrmNkyCloudShainKakuninKyuyo
        '
        Appearance32.TextHAlignAsString = "Left"
        Me.btnFrmNkyCloudShainKakuninKyuyo.Appearance = Appearance32
        Me.btnFrmNkyCloudShainKakuninKyuyo.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFrmNkyCloudShainKakuninKyuyo.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.btnFrmNkyCloudShainKakuninKyuyo.ExecuteEnterClick = False
        Me.btnFrmNkyCloudShainKakuninKyuyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFrmNkyCloudShainKakuninKyuyo.Location = New System.Drawing.Point(8, 70)
        Me.btnFrmNkyCloudShainKakuninKyuyo.MenuID = "mnuNkyCloudShainKakuninKyuyo"
        Me.btnFrmNkyCloudShainKakuninKyuyo.MenuNumber = "52"
        Me.btnFrmNkyCloudShainKakuninKyuyo.Name = "btnFrmNkyCloudShainKakuninKyuyo"
        Me.btnFrmNkyCloudShainKakuninKyuyo.Size = New System.Drawing.Size(265, 26)
        Me.btnFrmNkyCloudShainKakuninKyuyo.TabIndex = 1
        Me.btnFrmNkyCloudShainKakuninKyuyo.Tag = "frmNkyShainInputCheck"
        Me.btnFrmNkyCloudShainKakuninKyuyo.Text = "52 社員情報登録状況確認"
        Me.btnFrmNkyCloudShainKakuninKyuyo.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyMenuPageKyuyoShori
        '
        Me.Controls.Add(Me.gpdKyuyoDataOutput)
        Me.Controls.Add(Me.gpdTsudoiKyuyo)
        Me.Controls.Add(Me.gpdFB)
        Me.Controls.Add(Me.gpbTokuInfo)
        Me.Controls.Add(Me.gpbKyuyoInfo)
        Me.Name = "frmNkyMenuPageKyuyoShori"
        Me.Controls.SetChildIndex(Me.gpbKyuyoInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbTokuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpdFB, 0)
        Me.Controls.SetChildIndex(Me.gpdTsudoiKyuyo, 0)
        Me.Controls.SetChildIndex(Me.gpdKyuyoDataOutput, 0)
        Me.Controls.SetChildIndex(Me.lblTitle, 0)
        CType(Me.gpdFB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdFB.ResumeLayout(False)
        CType(Me.gpbTokuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTokuInfo.ResumeLayout(False)
        CType(Me.gpbKyuyoInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKyuyoInfo.ResumeLayout(False)
        CType(Me.gpdKyuyoDataOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdKyuyoDataOutput.ResumeLayout(False)
        CType(Me.gpdTsudoiKyuyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdTsudoiKyuyo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblKyuyoInfo As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKyuyoInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpdFB As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblFB As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoDataOutput As Framework.UI.JalnorexLabel
    Friend WithEvents gpdKyuyoDataOutput As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbTokuInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblTokuInfo As Framework.UI.JalnorexLabel
    Friend WithEvents btnFrmNkyKyuyoMeisaiInput As NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoFBData As NKyMenuButton
    Friend WithEvents btnFrmNkyJuminzeiFBData As NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoMeisaiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoListOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyKinshuOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyJuminzeiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyKintaiMeisaiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyFurikomiIraiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyTankaOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyTextConvertShoriChoice2 As NKyMenuButton
    Friend WithEvents btnFrmNkyInputSheet1 As NKyMenuButton
    Friend WithEvents btnFrmNkyKyuyoChinginOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyMeisaiAllReCalc1 As NKyMenuButton
    Friend WithEvents gpdTsudoiKyuyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents btnFrmNkyCloudShainKakuninKyuyo As NKyMenuButton
    Friend WithEvents btnFrmNkyCloudKyuyoMeisaiOutput As NKyMenuButton
    Friend WithEvents btnFrmNkyMeisaiLock1 As NKyMenuButton
    Friend WithEvents btnFrmNkyAmanoImport As NKyMenuButton
    Friend WithEvents lblTsudoiKyuyo As Framework.UI.JalnorexLabel

End Class

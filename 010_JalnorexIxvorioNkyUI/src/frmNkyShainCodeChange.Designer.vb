Partial Class frmNkyShainCodeChange
    Inherits frmNkyBase

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainCodeChange))
        Dim appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblKinouInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbNenShainCodeChange = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtBukaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtJigyoshoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit
        Me.txtAddress2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtAddress1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtZipCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit
        Me.txtYakushokuID = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtYakushokuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.optSeibetsu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optSeibetsu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.txtShainNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.txtShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblBukaMei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblZipCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYakushokuID = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblSeibetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainMei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShainCodeAfter = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblShainCodeAfter = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShainCodeBefor = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblShainCodeBefor = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblShainCodeChangeExplanation = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        CType(Me.gpbNenShainCodeChange, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNenShainCodeChange.SuspendLayout()
        CType(Me.txtBirthday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJigyoshoCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakushokuID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakushokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainNameFurigana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCodeAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCodeBefor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'lblKoteGuide
        '
        Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
        '
        'lblKinouInfo
        '
        appearance71.TextVAlignAsString = "Middle"
        Me.lblKinouInfo.Appearance = appearance71
        Me.lblKinouInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKinouInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinouInfo.Location = New System.Drawing.Point(8, 48)
        Me.lblKinouInfo.Name = "lblKinouInfo"
        Me.lblKinouInfo.Size = New System.Drawing.Size(152, 24)
        Me.lblKinouInfo.TabIndex = 501
        Me.lblKinouInfo.Text = "社員コード変更"
        '
        'gpbNenShainCodeChange
        '
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon11)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon10)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon9)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon8)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon7)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon6)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon5)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon4)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon3)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon2)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblColon1)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtBirthday)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtBukaCode)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtBukaName)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtJigyoshoCode)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtJigyoshoName)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtTel)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtAddress2)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtAddress1)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtZipCode)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtYakushokuID)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtYakushokuName)
        Me.gpbNenShainCodeChange.Controls.Add(Me.optSeibetsu2)
        Me.gpbNenShainCodeChange.Controls.Add(Me.optSeibetsu1)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtShainNameFurigana)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtShainName)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblBukaMei)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblJigyoshoName)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblTel)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblZipCode)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblBirthday)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblYakushokuID)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblSeibetsu)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblShainNameFurigana)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblShainMei)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtShainCodeAfter)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblShainCodeAfter)
        Me.gpbNenShainCodeChange.Controls.Add(Me.txtShainCodeBefor)
        Me.gpbNenShainCodeChange.Controls.Add(Me.lblShainCodeBefor)
        Me.gpbNenShainCodeChange.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance91.ForeColor = System.Drawing.Color.Blue
        Me.gpbNenShainCodeChange.HeaderAppearance = appearance91
        Me.gpbNenShainCodeChange.Location = New System.Drawing.Point(16, 80)
        Me.gpbNenShainCodeChange.Name = "gpbNenShainCodeChange"
        Me.gpbNenShainCodeChange.Size = New System.Drawing.Size(488, 440)
        Me.gpbNenShainCodeChange.TabIndex = 1
        Me.gpbNenShainCodeChange.Text = "社員コード変更"
        '
        'lblColon11
        '
        appearance122.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = appearance122
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon11.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon11.Location = New System.Drawing.Point(120, 400)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(8, 24)
        Me.lblColon11.TabIndex = 11202
        Me.lblColon11.Text = "："
        '
        'lblColon10
        '
        appearance123.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = appearance123
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon10.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon10.Location = New System.Drawing.Point(120, 368)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(8, 24)
        Me.lblColon10.TabIndex = 11201
        Me.lblColon10.Text = "："
        '
        'lblColon9
        '
        appearance124.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = appearance124
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon9.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon9.Location = New System.Drawing.Point(120, 336)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(8, 24)
        Me.lblColon9.TabIndex = 11200
        Me.lblColon9.Text = "："
        '
        'lblColon8
        '
        appearance80.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = appearance80
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon8.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon8.Location = New System.Drawing.Point(120, 248)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(8, 24)
        Me.lblColon8.TabIndex = 11199
        Me.lblColon8.Text = "："
        '
        'lblColon7
        '
        appearance81.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = appearance81
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon7.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon7.Location = New System.Drawing.Point(120, 216)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(8, 24)
        Me.lblColon7.TabIndex = 11198
        Me.lblColon7.Text = "："
        '
        'lblColon6
        '
        appearance82.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = appearance82
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon6.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon6.Location = New System.Drawing.Point(120, 184)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(8, 24)
        Me.lblColon6.TabIndex = 11197
        Me.lblColon6.Text = "："
        '
        'lblColon5
        '
        appearance83.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = appearance83
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon5.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon5.Location = New System.Drawing.Point(120, 152)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(8, 24)
        Me.lblColon5.TabIndex = 11196
        Me.lblColon5.Text = "："
        '
        'lblColon4
        '
        appearance84.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = appearance84
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon4.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon4.Location = New System.Drawing.Point(120, 120)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(8, 24)
        Me.lblColon4.TabIndex = 11195
        Me.lblColon4.Text = "："
        '
        'lblColon3
        '
        appearance85.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = appearance85
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon3.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon3.Location = New System.Drawing.Point(120, 88)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(8, 24)
        Me.lblColon3.TabIndex = 11194
        Me.lblColon3.Text = "："
        '
        'lblColon2
        '
        appearance86.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = appearance86
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon2.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon2.Location = New System.Drawing.Point(120, 56)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(8, 24)
        Me.lblColon2.TabIndex = 11193
        Me.lblColon2.Text = "："
        '
        'lblColon1
        '
        appearance87.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = appearance87
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon1.ImageTransparentColor = System.Drawing.Color.White
        Me.lblColon1.Location = New System.Drawing.Point(120, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(8, 24)
        Me.lblColon1.TabIndex = 11192
        Me.lblColon1.Text = "："
        '
        'txtBirthday
        '
        Me.txtBirthday.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtBirthday.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBirthday.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtBirthday.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtBirthday.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBirthday.Location = New System.Drawing.Point(148, 216)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.ReadOnly = True
        Me.txtBirthday.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtBirthday.Size = New System.Drawing.Size(136, 24)
        Me.txtBirthday.TabIndex = 11191
        Me.txtBirthday.TabStop = False
        Me.txtBirthday.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtBukaCode
        '
        Me.txtBukaCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBukaCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtBukaCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBukaCode.Location = New System.Drawing.Point(148, 400)
        Me.txtBukaCode.Name = "txtBukaCode"
        Me.txtBukaCode.ReadOnly = True
        Me.txtBukaCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtBukaCode.Size = New System.Drawing.Size(32, 24)
        Me.txtBukaCode.TabIndex = 11178
        Me.txtBukaCode.TabStop = False
        Me.txtBukaCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtBukaName
        '
        Me.txtBukaName.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtBukaName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBukaName.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtBukaName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtBukaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBukaName.Location = New System.Drawing.Point(179, 400)
        Me.txtBukaName.Name = "txtBukaName"
        Me.txtBukaName.ReadOnly = True
        Me.txtBukaName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtBukaName.Size = New System.Drawing.Size(136, 24)
        Me.txtBukaName.TabIndex = 11190
        Me.txtBukaName.TabStop = False
        Me.txtBukaName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtJigyoshoCode
        '
        Me.txtJigyoshoCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJigyoshoCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoshoCode.ClearAction = GrapeCity.Win.Input.ClearAction.UndoAndClear
        Me.txtJigyoshoCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtJigyoshoCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0", "", "", "-", "", "0", "")
        Me.txtJigyoshoCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJigyoshoCode.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0", "", "", "-", "", "0", "")
        Me.txtJigyoshoCode.Location = New System.Drawing.Point(148, 368)
        Me.txtJigyoshoCode.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtJigyoshoCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoshoCode.Name = "txtJigyoshoCode"
        Me.txtJigyoshoCode.ReadOnly = True
        Me.txtJigyoshoCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtJigyoshoCode.Size = New System.Drawing.Size(32, 24)
        Me.txtJigyoshoCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoCode.TabIndex = 11177
        Me.txtJigyoshoCode.TabStop = False
        Me.txtJigyoshoCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJigyoshoCode.Value = Nothing
        '
        'txtJigyoshoName
        '
        Me.txtJigyoshoName.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtJigyoshoName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJigyoshoName.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtJigyoshoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJigyoshoName.Location = New System.Drawing.Point(179, 368)
        Me.txtJigyoshoName.Name = "txtJigyoshoName"
        Me.txtJigyoshoName.ReadOnly = True
        Me.txtJigyoshoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtJigyoshoName.Size = New System.Drawing.Size(136, 24)
        Me.txtJigyoshoName.TabIndex = 11189
        Me.txtJigyoshoName.TabStop = False
        Me.txtJigyoshoName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtTel
        '
        Me.txtTel.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTel.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtTel.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTel.Format = New GrapeCity.Win.Input.MaskFormat("\D{2,5}-\D{1,4}-\D{4}", "", "")
        Me.txtTel.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTel.Location = New System.Drawing.Point(148, 336)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTel.ReadOnly = True
        Me.txtTel.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTel.Size = New System.Drawing.Size(128, 24)
        Me.txtTel.TabIndex = 11176
        Me.txtTel.TabStop = False
        Me.txtTel.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtTel.Value = ""
        '
        'txtAddress2
        '
        Me.txtAddress2.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAddress2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtAddress2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtAddress2.Location = New System.Drawing.Point(148, 303)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtAddress2.Size = New System.Drawing.Size(328, 24)
        Me.txtAddress2.TabIndex = 11175
        Me.txtAddress2.TabStop = False
        Me.txtAddress2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtAddress1
        '
        Me.txtAddress1.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtAddress1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtAddress1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtAddress1.Location = New System.Drawing.Point(148, 280)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtAddress1.Size = New System.Drawing.Size(328, 24)
        Me.txtAddress1.TabIndex = 11174
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtZipCode
        '
        Me.txtZipCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtZipCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtZipCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZipCode.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.txtZipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZipCode.Location = New System.Drawing.Point(148, 248)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtZipCode.ReadOnly = True
        Me.txtZipCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtZipCode.Size = New System.Drawing.Size(112, 24)
        Me.txtZipCode.TabIndex = 11172
        Me.txtZipCode.TabStop = False
        Me.txtZipCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtZipCode.Value = ""
        '
        'txtYakushokuID
        '
        Me.txtYakushokuID.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYakushokuID.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakushokuID.ClearAction = GrapeCity.Win.Input.ClearAction.UndoAndClear
        Me.txtYakushokuID.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtYakushokuID.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYakushokuID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYakushokuID.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "", "")
        Me.txtYakushokuID.Location = New System.Drawing.Point(148, 184)
        Me.txtYakushokuID.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYakushokuID.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakushokuID.Name = "txtYakushokuID"
        Me.txtYakushokuID.ReadOnly = True
        Me.txtYakushokuID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtYakushokuID.Size = New System.Drawing.Size(24, 24)
        Me.txtYakushokuID.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuID.TabIndex = 11170
        Me.txtYakushokuID.TabStop = False
        Me.txtYakushokuID.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYakushokuID.Value = Nothing
        '
        'txtYakushokuName
        '
        Me.txtYakushokuName.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtYakushokuName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYakushokuName.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtYakushokuName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYakushokuName.Location = New System.Drawing.Point(171, 184)
        Me.txtYakushokuName.Name = "txtYakushokuName"
        Me.txtYakushokuName.ReadOnly = True
        Me.txtYakushokuName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtYakushokuName.Size = New System.Drawing.Size(136, 24)
        Me.txtYakushokuName.TabIndex = 11188
        Me.txtYakushokuName.TabStop = False
        Me.txtYakushokuName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'optSeibetsu2
        '
        Me.optSeibetsu2.Enabled = False
        Me.optSeibetsu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSeibetsu2.Location = New System.Drawing.Point(208, 152)
        Me.optSeibetsu2.Name = "optSeibetsu2"
        Me.optSeibetsu2.Size = New System.Drawing.Size(72, 24)
        Me.optSeibetsu2.TabIndex = 11168
        Me.optSeibetsu2.Text = "女"
        '
        'optSeibetsu1
        '
        Me.optSeibetsu1.Checked = True
        Me.optSeibetsu1.Enabled = False
        Me.optSeibetsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSeibetsu1.Location = New System.Drawing.Point(148, 152)
        Me.optSeibetsu1.Name = "optSeibetsu1"
        Me.optSeibetsu1.Size = New System.Drawing.Size(56, 24)
        Me.optSeibetsu1.TabIndex = 11169
        Me.optSeibetsu1.TabStop = True
        Me.optSeibetsu1.Text = "男"
        '
        'txtShainNameFurigana
        '
        Me.txtShainNameFurigana.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtShainNameFurigana.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainNameFurigana.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtShainNameFurigana.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainNameFurigana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainNameFurigana.Format = "H"
        Me.txtShainNameFurigana.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtShainNameFurigana.Location = New System.Drawing.Point(148, 120)
        Me.txtShainNameFurigana.MaxLength = 30
        Me.txtShainNameFurigana.Name = "txtShainNameFurigana"
        Me.txtShainNameFurigana.ReadOnly = True
        Me.txtShainNameFurigana.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainNameFurigana.Size = New System.Drawing.Size(248, 24)
        Me.txtShainNameFurigana.TabIndex = 11167
        Me.txtShainNameFurigana.TabStop = False
        Me.txtShainNameFurigana.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'txtShainName
        '
        Me.txtShainName.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtShainName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainName.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtShainName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainName.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtShainName.Location = New System.Drawing.Point(148, 88)
        Me.txtShainName.MaxLength = 30
        Me.txtShainName.Name = "txtShainName"
        Me.txtShainName.ReadOnly = True
        Me.txtShainName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainName.Size = New System.Drawing.Size(248, 24)
        Me.txtShainName.TabIndex = 11166
        Me.txtShainName.TabStop = False
        Me.txtShainName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblBukaMei
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblBukaMei.Appearance = appearance1
        Me.lblBukaMei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaMei.JustifyFull = True
        Me.lblBukaMei.Location = New System.Drawing.Point(16, 400)
        Me.lblBukaMei.Name = "lblBukaMei"
        Me.lblBukaMei.Size = New System.Drawing.Size(102, 24)
        Me.lblBukaMei.TabIndex = 11187
        Me.lblBukaMei.Text = "部課"
        '
        'lblJigyoshoName
        '
        appearance4.TextVAlignAsString = "Middle"
        Me.lblJigyoshoName.Appearance = appearance4
        Me.lblJigyoshoName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJigyoshoName.JustifyFull = True
        Me.lblJigyoshoName.Location = New System.Drawing.Point(16, 368)
        Me.lblJigyoshoName.Name = "lblJigyoshoName"
        Me.lblJigyoshoName.Size = New System.Drawing.Size(102, 24)
        Me.lblJigyoshoName.TabIndex = 11186
        Me.lblJigyoshoName.Text = "事業所"
        '
        'lblTel
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.lblTel.Appearance = appearance2
        Me.lblTel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTel.JustifyFull = True
        Me.lblTel.Location = New System.Drawing.Point(16, 336)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(102, 24)
        Me.lblTel.TabIndex = 11185
        Me.lblTel.Text = "電話番号"
        '
        'lblZipCode
        '
        appearance3.TextVAlignAsString = "Middle"
        Me.lblZipCode.Appearance = appearance3
        Me.lblZipCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblZipCode.JustifyFull = True
        Me.lblZipCode.Location = New System.Drawing.Point(16, 248)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(102, 24)
        Me.lblZipCode.TabIndex = 11184
        Me.lblZipCode.Text = "住所"
        '
        'lblBirthday
        '
        appearance5.TextVAlignAsString = "Middle"
        Me.lblBirthday.Appearance = appearance5
        Me.lblBirthday.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBirthday.JustifyFull = True
        Me.lblBirthday.Location = New System.Drawing.Point(16, 216)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(102, 24)
        Me.lblBirthday.TabIndex = 11183
        Me.lblBirthday.Text = "生年月日"
        '
        'lblYakushokuID
        '
        appearance6.TextVAlignAsString = "Middle"
        Me.lblYakushokuID.Appearance = appearance6
        Me.lblYakushokuID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYakushokuID.JustifyFull = True
        Me.lblYakushokuID.Location = New System.Drawing.Point(16, 184)
        Me.lblYakushokuID.Name = "lblYakushokuID"
        Me.lblYakushokuID.Size = New System.Drawing.Size(102, 24)
        Me.lblYakushokuID.TabIndex = 11182
        Me.lblYakushokuID.Text = "役職"
        '
        'lblSeibetsu
        '
        appearance7.TextVAlignAsString = "Middle"
        Me.lblSeibetsu.Appearance = appearance7
        Me.lblSeibetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSeibetsu.JustifyFull = True
        Me.lblSeibetsu.Location = New System.Drawing.Point(16, 152)
        Me.lblSeibetsu.Name = "lblSeibetsu"
        Me.lblSeibetsu.Size = New System.Drawing.Size(102, 24)
        Me.lblSeibetsu.TabIndex = 11181
        Me.lblSeibetsu.Text = "性別"
        '
        'lblShainNameFurigana
        '
        appearance8.TextVAlignAsString = "Middle"
        Me.lblShainNameFurigana.Appearance = appearance8
        Me.lblShainNameFurigana.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainNameFurigana.JustifyFull = True
        Me.lblShainNameFurigana.Location = New System.Drawing.Point(16, 120)
        Me.lblShainNameFurigana.Name = "lblShainNameFurigana"
        Me.lblShainNameFurigana.Size = New System.Drawing.Size(102, 24)
        Me.lblShainNameFurigana.TabIndex = 11180
        Me.lblShainNameFurigana.Text = "フリガナ"
        '
        'lblShainMei
        '
        appearance9.TextVAlignAsString = "Middle"
        Me.lblShainMei.Appearance = appearance9
        Me.lblShainMei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainMei.JustifyFull = True
        Me.lblShainMei.Location = New System.Drawing.Point(16, 88)
        Me.lblShainMei.Name = "lblShainMei"
        Me.lblShainMei.Size = New System.Drawing.Size(102, 24)
        Me.lblShainMei.TabIndex = 11179
        Me.lblShainMei.Text = "社員名"
        '
        'txtShainCodeAfter
        '
        Me.txtShainCodeAfter.AcceptsTab = True
        Me.txtShainCodeAfter.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtShainCodeAfter.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtShainCodeAfter.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCodeAfter.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainCodeAfter.Format = "Aa9"
        Me.txtShainCodeAfter.HighlightText = True
        Me.txtShainCodeAfter.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCodeAfter.Location = New System.Drawing.Point(148, 58)
        Me.txtShainCodeAfter.MaxLength = 6
        Me.txtShainCodeAfter.Name = "txtShainCodeAfter"
        Me.txtShainCodeAfter.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainCodeAfter.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCodeAfter.TabIndex = 2
        Me.txtShainCodeAfter.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblShainCodeAfter
        '
        appearance116.TextVAlignAsString = "Middle"
        Me.lblShainCodeAfter.Appearance = appearance116
        Me.lblShainCodeAfter.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCodeAfter.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeAfter.JustifyFull = True
        Me.lblShainCodeAfter.Location = New System.Drawing.Point(16, 56)
        Me.lblShainCodeAfter.Name = "lblShainCodeAfter"
        Me.lblShainCodeAfter.Size = New System.Drawing.Size(102, 24)
        Me.lblShainCodeAfter.TabIndex = 11165
        Me.lblShainCodeAfter.Text = "変更後社員コード"
        '
        'txtShainCodeBefor
        '
        Me.txtShainCodeBefor.AcceptsTab = True
        Me.txtShainCodeBefor.AllowSpace = GrapeCity.Win.Input.AllowSpace.No
        Me.txtShainCodeBefor.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtShainCodeBefor.ControlEffect = GrapeCity.Win.Input.ControlEffect.Simple
        Me.txtShainCodeBefor.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtShainCodeBefor.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCodeBefor.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainCodeBefor.Format = "Aa9"
        Me.txtShainCodeBefor.HighlightText = True
        Me.txtShainCodeBefor.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCodeBefor.Location = New System.Drawing.Point(148, 24)
        Me.txtShainCodeBefor.MaxLength = 6
        Me.txtShainCodeBefor.Name = "txtShainCodeBefor"
        Me.txtShainCodeBefor.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainCodeBefor.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCodeBefor.TabIndex = 1
        Me.txtShainCodeBefor.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblShainCodeBefor
        '
        appearance117.TextVAlignAsString = "Middle"
        Me.lblShainCodeBefor.Appearance = appearance117
        Me.lblShainCodeBefor.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainCodeBefor.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeBefor.JustifyFull = True
        Me.lblShainCodeBefor.Location = New System.Drawing.Point(16, 24)
        Me.lblShainCodeBefor.Name = "lblShainCodeBefor"
        Me.lblShainCodeBefor.Size = New System.Drawing.Size(102, 24)
        Me.lblShainCodeBefor.TabIndex = 11130
        Me.lblShainCodeBefor.Text = "変更前社員コード"
        '
        'lblShainCodeChangeExplanation12
        '
        Me.lblShainCodeChangeExplanation12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation12.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation12.Location = New System.Drawing.Point(554, 338)
        Me.lblShainCodeChangeExplanation12.Name = "lblShainCodeChangeExplanation12"
        Me.lblShainCodeChangeExplanation12.Size = New System.Drawing.Size(421, 14)
        Me.lblShainCodeChangeExplanation12.TabIndex = 11188
        Me.lblShainCodeChangeExplanation12.Text = "社員コードも同様の変更を実施してから、データ引用してください。"
        '
        'lblShainCodeChangeExplanation11
        '
        Me.lblShainCodeChangeExplanation11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation11.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation11.Location = New System.Drawing.Point(554, 321)
        Me.lblShainCodeChangeExplanation11.Name = "lblShainCodeChangeExplanation11"
        Me.lblShainCodeChangeExplanation11.Size = New System.Drawing.Size(368, 14)
        Me.lblShainCodeChangeExplanation11.TabIndex = 11187
        Me.lblShainCodeChangeExplanation11.Text = "年末調整データとの連携を確保するため、年末調整データの"
        '
        'lblShainCodeChangeExplanation8
        '
        appearance110.ForeColor = System.Drawing.Color.Red
        Me.lblShainCodeChangeExplanation8.Appearance = appearance110
        Me.lblShainCodeChangeExplanation8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation8.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation8.Location = New System.Drawing.Point(608, 260)
        Me.lblShainCodeChangeExplanation8.Name = "lblShainCodeChangeExplanation8"
        Me.lblShainCodeChangeExplanation8.Size = New System.Drawing.Size(249, 14)
        Me.lblShainCodeChangeExplanation8.TabIndex = 11186
        Me.lblShainCodeChangeExplanation8.Text = "年末調整入力データがクリアされます。"
        '
        'lblShainCodeChangeExplanation6
        '
        Me.lblShainCodeChangeExplanation6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        appearance115.ForeColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation6.HotTrackAppearance = appearance115
        Me.lblShainCodeChangeExplanation6.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation6.Location = New System.Drawing.Point(554, 221)
        Me.lblShainCodeChangeExplanation6.Name = "lblShainCodeChangeExplanation6"
        Me.lblShainCodeChangeExplanation6.Size = New System.Drawing.Size(368, 14)
        Me.lblShainCodeChangeExplanation6.TabIndex = 11185
        Me.lblShainCodeChangeExplanation6.Text = "事務所・顧問先双方で社員コード変更を実施してください。"
        '
        'lblShainCodeChangeExplanation4
        '
        Me.lblShainCodeChangeExplanation4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        appearance114.ForeColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation4.HotTrackAppearance = appearance114
        Me.lblShainCodeChangeExplanation4.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation4.Location = New System.Drawing.Point(541, 185)
        Me.lblShainCodeChangeExplanation4.Name = "lblShainCodeChangeExplanation4"
        Me.lblShainCodeChangeExplanation4.Size = New System.Drawing.Size(340, 14)
        Me.lblShainCodeChangeExplanation4.TabIndex = 11184
        Me.lblShainCodeChangeExplanation4.Text = "*給与計算データを年末調整データに自動連動している"
        '
        'lblShainCodeChangeExplanation10
        '
        Me.lblShainCodeChangeExplanation10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation10.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation10.Location = New System.Drawing.Point(554, 304)
        Me.lblShainCodeChangeExplanation10.Name = "lblShainCodeChangeExplanation10"
        Me.lblShainCodeChangeExplanation10.Size = New System.Drawing.Size(337, 14)
        Me.lblShainCodeChangeExplanation10.TabIndex = 11183
        Me.lblShainCodeChangeExplanation10.Text = "(年末調整システムで手動で引用処理を実施している)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "年末調整データとの連携を確保するため、年末調整データの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "社員コードも同様の変更を実施してから、データ引用" & _
            "してください。"
        '
        'lblShainCodeChangeExplanation5
        '
        Me.lblShainCodeChangeExplanation5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        appearance113.ForeColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation5.HotTrackAppearance = appearance113
        Me.lblShainCodeChangeExplanation5.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation5.Location = New System.Drawing.Point(554, 204)
        Me.lblShainCodeChangeExplanation5.Name = "lblShainCodeChangeExplanation5"
        Me.lblShainCodeChangeExplanation5.Size = New System.Drawing.Size(368, 14)
        Me.lblShainCodeChangeExplanation5.TabIndex = 11182
        Me.lblShainCodeChangeExplanation5.Text = "年末調整データとの連携を確保するため、同じタイミングで" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "事務所・顧問先双方で社員コード変更を実施してくだ" & _
            "さい。"
        '
        'lblShainCodeChangeExplanation9
        '
        Me.lblShainCodeChangeExplanation9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation9.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation9.Location = New System.Drawing.Point(541, 285)
        Me.lblShainCodeChangeExplanation9.Name = "lblShainCodeChangeExplanation9"
        Me.lblShainCodeChangeExplanation9.Size = New System.Drawing.Size(352, 14)
        Me.lblShainCodeChangeExplanation9.TabIndex = 11181
        Me.lblShainCodeChangeExplanation9.Text = "*給与計算データを年末調整データに自動連動していない"
        '
        'lblShainCodeChangeExplanation7
        '
        appearance112.ForeColor = System.Drawing.Color.Red
        Me.lblShainCodeChangeExplanation7.Appearance = appearance112
        Me.lblShainCodeChangeExplanation7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation7.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation7.Location = New System.Drawing.Point(554, 243)
        Me.lblShainCodeChangeExplanation7.Name = "lblShainCodeChangeExplanation7"
        Me.lblShainCodeChangeExplanation7.Size = New System.Drawing.Size(368, 14)
        Me.lblShainCodeChangeExplanation7.TabIndex = 11180
        Me.lblShainCodeChangeExplanation7.Text = "ご注意：実施しなかった場合、社員コードを変更した社員の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        年末調整入力データがクリ" & _
            "アされます。"
        '
        'lblShainCodeChangeExplanation3
        '
        Me.lblShainCodeChangeExplanation3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        appearance111.ForeColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation3.HotTrackAppearance = appearance111
        Me.lblShainCodeChangeExplanation3.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation3.Location = New System.Drawing.Point(520, 153)
        Me.lblShainCodeChangeExplanation3.Name = "lblShainCodeChangeExplanation3"
        Me.lblShainCodeChangeExplanation3.Size = New System.Drawing.Size(313, 14)
        Me.lblShainCodeChangeExplanation3.TabIndex = 11179
        Me.lblShainCodeChangeExplanation3.Text = "【社員コード変更を実施しなければならない場合】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   *給与計算デ" & _
            "ータを年末調整データに自動連動している"
        '
        'lblShainCodeChangeExplanation2
        '
        appearance97.ForeColor = System.Drawing.Color.Blue
        Me.lblShainCodeChangeExplanation2.Appearance = appearance97
        Me.lblShainCodeChangeExplanation2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.lblShainCodeChangeExplanation2.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation2.Location = New System.Drawing.Point(528, 121)
        Me.lblShainCodeChangeExplanation2.Name = "lblShainCodeChangeExplanation2"
        Me.lblShainCodeChangeExplanation2.Size = New System.Drawing.Size(298, 14)
        Me.lblShainCodeChangeExplanation2.TabIndex = 11177
        Me.lblShainCodeChangeExplanation2.Text = "社員コードを変更しない運用をお勧めします。"
        '
        'lblShainCodeChangeExplanation
        '
        appearance52.ForeColor = System.Drawing.Color.Blue
        Me.lblShainCodeChangeExplanation.Appearance = appearance52
        Me.lblShainCodeChangeExplanation.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblShainCodeChangeExplanation.ImageTransparentColor = System.Drawing.Color.White
        Me.lblShainCodeChangeExplanation.Location = New System.Drawing.Point(510, 90)
        Me.lblShainCodeChangeExplanation.Name = "lblShainCodeChangeExplanation"
        Me.lblShainCodeChangeExplanation.Size = New System.Drawing.Size(463, 14)
        Me.lblShainCodeChangeExplanation.TabIndex = 11178
        Me.lblShainCodeChangeExplanation.Text = "《会計事務所と顧問先でデータ通信（出力・取込）をおこなっている場合》"
        '
        'frmNkyShainCodeChange
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation12)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation11)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation8)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation6)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation4)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation10)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation5)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation9)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation7)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation3)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation2)
        Me.Controls.Add(Me.lblShainCodeChangeExplanation)
        Me.Controls.Add(Me.gpbNenShainCodeChange)
        Me.Controls.Add(Me.lblKinouInfo)
        Me.Name = "frmNkyShainCodeChange"
        Me.Text = "社員コード変更"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblKinouInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbNenShainCodeChange, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation2, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation3, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation7, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation9, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation5, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation10, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation4, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation6, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation8, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation11, 0)
        Me.Controls.SetChildIndex(Me.lblShainCodeChangeExplanation12, 0)
        CType(Me.gpbNenShainCodeChange, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNenShainCodeChange.ResumeLayout(False)
        CType(Me.txtBirthday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJigyoshoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakushokuID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakushokuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainNameFurigana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCodeAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCodeBefor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblKinouInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbNenShainCodeChange As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtShainCodeAfter As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShainCodeAfter As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCodeBefor As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShainCodeBefor As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtBukaCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtJigyoshoCode As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtJigyoshoName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtTel As Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit
    Friend WithEvents txtAddress2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtAddress1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtZipCode As Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit
    Friend WithEvents txtYakushokuID As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtYakushokuName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents optSeibetsu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optSeibetsu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents txtShainNameFurigana As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblBukaMei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblJigyoshoName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTel As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblZipCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBirthday As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYakushokuID As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSeibetsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainNameFurigana As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainMei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtBirthday As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation12 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation11 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation5 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCodeChangeExplanation As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon10 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

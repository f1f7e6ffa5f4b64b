Partial Class frmNkyHyojunHoshuDetail
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.lblHyojunHoshuDetail = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblHoushu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbMikomu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtMikomiHoushuTsuka = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMikomiHoushuGenbutsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMikomiHoushuTsuka = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMikomiHoushuGenbutsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnClose = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.txtHoushu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        CType(Me.gpbMikomu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbMikomu.SuspendLayout()
        CType(Me.txtMikomiHoushuTsuka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMikomiHoushuGenbutsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoushu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblHyojunHoshuDetail
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblHyojunHoshuDetail.Appearance = Appearance1
        Me.lblHyojunHoshuDetail.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHyojunHoshuDetail.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHyojunHoshuDetail.Location = New System.Drawing.Point(8, 8)
        Me.lblHyojunHoshuDetail.Name = "lblHyojunHoshuDetail"
        Me.lblHyojunHoshuDetail.Size = New System.Drawing.Size(152, 24)
        Me.lblHyojunHoshuDetail.TabIndex = 11
        Me.lblHyojunHoshuDetail.Text = "標準報酬詳細情報"
        '
        'lblHoushu
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblHoushu.Appearance = Appearance2
        Me.lblHoushu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHoushu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHoushu.JustifyFull = True
        Me.lblHoushu.Location = New System.Drawing.Point(72, 88)
        Me.lblHoushu.Name = "lblHoushu"
        Me.lblHoushu.Size = New System.Drawing.Size(120, 24)
        Me.lblHoushu.TabIndex = 506
        Me.lblHoushu.Text = "平均報酬月額"
        '
        'lblColon2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance3
        Me.lblColon2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(200, 88)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 509
        Me.lblColon2.Text = "："
        '
        'gpbMikomu
        '
        Me.gpbMikomu.Controls.Add(Me.txtMikomiHoushuTsuka)
        Me.gpbMikomu.Controls.Add(Me.lblColon4)
        Me.gpbMikomu.Controls.Add(Me.lblColon3)
        Me.gpbMikomu.Controls.Add(Me.lblMikomiHoushuGenbutsu)
        Me.gpbMikomu.Controls.Add(Me.lblMikomiHoushuTsuka)
        Me.gpbMikomu.Controls.Add(Me.txtMikomiHoushuGenbutsu)
        Me.gpbMikomu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbMikomu.HeaderAppearance = Appearance4
        Me.gpbMikomu.Location = New System.Drawing.Point(56, 120)
        Me.gpbMikomu.Name = "gpbMikomu"
        Me.gpbMikomu.Size = New System.Drawing.Size(352, 104)
        Me.gpbMikomu.TabIndex = 1
        Me.gpbMikomu.Text = "見込報酬月額"
        '
        'txtMikomiHoushuTsuka
        '
        Me.txtMikomiHoushuTsuka.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMikomiHoushuTsuka.ClearAction = GrapeCity.Win.Input.ClearAction.Null
        Me.txtMikomiHoushuTsuka.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtMikomiHoushuTsuka.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtMikomiHoushuTsuka.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMikomiHoushuTsuka.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtMikomiHoushuTsuka.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtMikomiHoushuTsuka.Location = New System.Drawing.Point(168, 32)
        Me.txtMikomiHoushuTsuka.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtMikomiHoushuTsuka.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMikomiHoushuTsuka.Name = "txtMikomiHoushuTsuka"
        Me.txtMikomiHoushuTsuka.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtMikomiHoushuTsuka.Size = New System.Drawing.Size(96, 24)
        Me.txtMikomiHoushuTsuka.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMikomiHoushuTsuka.TabIndex = 1
        Me.txtMikomiHoushuTsuka.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMikomiHoushuTsuka.Value = Nothing
        '
        'lblColon4
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance5
        Me.lblColon4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(144, 64)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1452
        Me.lblColon4.Text = "："
        '
        'lblColon3
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance6
        Me.lblColon3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(144, 32)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1451
        Me.lblColon3.Text = "："
        '
        'lblMikomiHoushuGenbutsu
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMikomiHoushuGenbutsu.Appearance = Appearance7
        Me.lblMikomiHoushuGenbutsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMikomiHoushuGenbutsu.JustifyFull = True
        Me.lblMikomiHoushuGenbutsu.Location = New System.Drawing.Point(16, 64)
        Me.lblMikomiHoushuGenbutsu.Name = "lblMikomiHoushuGenbutsu"
        Me.lblMikomiHoushuGenbutsu.Size = New System.Drawing.Size(120, 24)
        Me.lblMikomiHoushuGenbutsu.TabIndex = 1450
        Me.lblMikomiHoushuGenbutsu.Text = "現物によるものの額"
        '
        'lblMikomiHoushuTsuka
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMikomiHoushuTsuka.Appearance = Appearance8
        Me.lblMikomiHoushuTsuka.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMikomiHoushuTsuka.JustifyFull = True
        Me.lblMikomiHoushuTsuka.Location = New System.Drawing.Point(16, 32)
        Me.lblMikomiHoushuTsuka.Name = "lblMikomiHoushuTsuka"
        Me.lblMikomiHoushuTsuka.Size = New System.Drawing.Size(120, 24)
        Me.lblMikomiHoushuTsuka.TabIndex = 1445
        Me.lblMikomiHoushuTsuka.Text = "通貨によるものの額"
        '
        'txtMikomiHoushuGenbutsu
        '
        Me.txtMikomiHoushuGenbutsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMikomiHoushuGenbutsu.ClearAction = GrapeCity.Win.Input.ClearAction.Null
        Me.txtMikomiHoushuGenbutsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtMikomiHoushuGenbutsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtMikomiHoushuGenbutsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMikomiHoushuGenbutsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtMikomiHoushuGenbutsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtMikomiHoushuGenbutsu.Location = New System.Drawing.Point(168, 64)
        Me.txtMikomiHoushuGenbutsu.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtMikomiHoushuGenbutsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMikomiHoushuGenbutsu.Name = "txtMikomiHoushuGenbutsu"
        Me.txtMikomiHoushuGenbutsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtMikomiHoushuGenbutsu.Size = New System.Drawing.Size(96, 24)
        Me.txtMikomiHoushuGenbutsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtMikomiHoushuGenbutsu.TabIndex = 2
        Me.txtMikomiHoushuGenbutsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtMikomiHoushuGenbutsu.Value = Nothing
        '
        'lblShainName
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance9
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(200, 32)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(272, 24)
        Me.lblShainName.TabIndex = 1729
        '
        'lblBukaName
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance10
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(200, 56)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(272, 24)
        Me.lblBukaName.TabIndex = 1728
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Location = New System.Drawing.Point(136, 32)
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.ReadOnly = True
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 1725
        Me.txtShainCode.TabStop = False
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance11
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 32)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1727
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance12
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(32, 32)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1726
        Me.lblShainCode.Text = "社員コード"
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(368, 248)
        Me.btnClose.MoveShiftEnter = True
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtHoushu
        '
        Me.txtHoushu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHoushu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHoushu.ClearAction = GrapeCity.Win.Input.ClearAction.Null
        Me.txtHoushu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Sunken
        Me.txtHoushu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtHoushu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHoushu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtHoushu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,###", "", "", "-", "", "0", "")
        Me.txtHoushu.Location = New System.Drawing.Point(224, 88)
        Me.txtHoushu.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtHoushu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHoushu.Name = "txtHoushu"
        Me.txtHoushu.ReadOnly = True
        Me.txtHoushu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.DoCalculate, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHoushu.Size = New System.Drawing.Size(96, 24)
        Me.txtHoushu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtHoushu.TabIndex = 1730
        Me.txtHoushu.TabStop = False
        Me.txtHoushu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHoushu.Value = Nothing
        '
        'frmNkyHyojunHoshuDetail
        '
        Me.ClientSize = New System.Drawing.Size(492, 302)
        Me.Controls.Add(Me.txtHoushu)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.gpbMikomu)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.lblHoushu)
        Me.Controls.Add(Me.lblHyojunHoshuDetail)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.lblShainName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyHyojunHoshuDetail"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "標準報酬詳細情報"
        CType(Me.gpbMikomu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMikomu.ResumeLayout(False)
        CType(Me.txtMikomiHoushuTsuka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMikomiHoushuGenbutsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoushu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblHyojunHoshuDetail As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbMikomu As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnClose As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents lblColon2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon3 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon4 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblHoushu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtHoushu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtMikomiHoushuTsuka As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtMikomiHoushuGenbutsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblMikomiHoushuGenbutsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMikomiHoushuTsuka As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

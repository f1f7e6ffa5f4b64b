<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyNenchoRendoSetting
    Inherits Framework.UI.FormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnOK = New Framework.UI.JalnorexButton()
        Me.gpbLastShikyuKbn = New Framework.UI.JalnorexGroupBox()
        Me.txtLastShikyuTsukiKaiShoyo = New Framework.UI.JalnorexNumericEditor()
        Me.lblLastShikyuTsukiKaiShoyo = New Framework.UI.JalnorexLabel()
        Me.lblLastShikyuTsukiKaiKyuyo = New Framework.UI.JalnorexLabel()
        Me.txtLastShikyuTsukiKaiKyuyo = New Framework.UI.JalnorexNumericEditor()
        Me.optLastShikyuKbnKyuyo = New Framework.UI.JalnorexRadioButton()
        Me.optLastShikyuKbnShoyo = New Framework.UI.JalnorexRadioButton()
        Me.gpbNkyNenchoAutoRendoKbn = New Framework.UI.JalnorexGroupBox()
        Me.optNkyNenchoAutoRendoKbnSuru = New Framework.UI.JalnorexRadioButton()
        Me.optNkyNenchoAutoRendoKbnShinai = New Framework.UI.JalnorexRadioButton()
        Me.btnCancel = New Framework.UI.JalnorexButton()
        Me.btnNenchoShainDelete = New Framework.UI.JalnorexButton()
        Me.chkNenchoShainDelete = New Framework.UI.JalnorexCheckEditor()
        Me.gpbNenchoShainDelete = New Framework.UI.JalnorexGroupBox()
        Me.lblNenchoShainDelete2 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoShainDelete4 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoShainDelete3 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoShainDelete1 = New Framework.UI.JalnorexLabel()
        Me.gpbChui = New Framework.UI.JalnorexGroupBox()
        Me.lblRendoSelect10 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect12 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect11 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput3 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput4 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput13 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput14 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput12 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput11 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput10 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput9 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput8 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput7 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput6 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect3 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect8 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect7 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect6 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect5 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect4 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect9 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput5 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect2 = New Framework.UI.JalnorexLabel()
        Me.lblRendoSelect1 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput2 = New Framework.UI.JalnorexLabel()
        Me.lblNenchoDataInput1 = New Framework.UI.JalnorexLabel()
        Me.gpbLastShotokuZeiIkoKbn = New Framework.UI.JalnorexGroupBox()
        Me.optLastShotokuZeiIkoKbnShinai = New Framework.UI.JalnorexRadioButton()
        Me.optLastShotokuZeiIkoKbnSuru = New Framework.UI.JalnorexRadioButton()
        Me.btnHelp = New Framework.UI.JalnorexButton()
        Me.lblSpecialShori1 = New Framework.UI.JalnorexLabel()
        Me.gpbAllShainIkkatsuRendo = New Framework.UI.JalnorexGroupBox()
        Me.lblAllShainIkkatsuRendo3 = New Framework.UI.JalnorexLabel()
        Me.lblAllShainIkkatsuRendo6 = New Framework.UI.JalnorexLabel()
        Me.lblAllShainIkkatsuRendo5 = New Framework.UI.JalnorexLabel()
        Me.lblAllShainIkkatsuRendo4 = New Framework.UI.JalnorexLabel()
        Me.lblAllShainIkkatsuRendo2 = New Framework.UI.JalnorexLabel()
        Me.lblAllShainIkkatsuRendo1 = New Framework.UI.JalnorexLabel()
        Me.chkAllShainIkkatsuRendo = New Framework.UI.JalnorexCheckEditor()
        Me.lblSpecialShori2 = New Framework.UI.JalnorexLabel()
        CType(Me.gpbLastShikyuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbLastShikyuKbn.SuspendLayout()
        CType(Me.txtLastShikyuTsukiKaiShoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLastShikyuTsukiKaiKyuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbNkyNenchoAutoRendoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNkyNenchoAutoRendoKbn.SuspendLayout()
        CType(Me.chkNenchoShainDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbNenchoShainDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbNenchoShainDelete.SuspendLayout()
        CType(Me.gpbChui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbChui.SuspendLayout()
        CType(Me.gpbLastShotokuZeiIkoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbLastShotokuZeiIkoKbn.SuspendLayout()
        CType(Me.gpbAllShainIkkatsuRendo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbAllShainIkkatsuRendo.SuspendLayout()
        CType(Me.chkAllShainIkkatsuRendo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOK.ExecuteEnterClick = False
        Me.btnOK.Location = New System.Drawing.Point(802, 649)
        Me.btnOK.MoveShiftEnter = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 32)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'gpbLastShikyuKbn
        '
        Me.gpbLastShikyuKbn.Controls.Add(Me.txtLastShikyuTsukiKaiShoyo)
        Me.gpbLastShikyuKbn.Controls.Add(Me.lblLastShikyuTsukiKaiShoyo)
        Me.gpbLastShikyuKbn.Controls.Add(Me.lblLastShikyuTsukiKaiKyuyo)
        Me.gpbLastShikyuKbn.Controls.Add(Me.txtLastShikyuTsukiKaiKyuyo)
        Me.gpbLastShikyuKbn.Controls.Add(Me.optLastShikyuKbnKyuyo)
        Me.gpbLastShikyuKbn.Controls.Add(Me.optLastShikyuKbnShoyo)
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbLastShikyuKbn.HeaderAppearance = Appearance1
        Me.gpbLastShikyuKbn.Location = New System.Drawing.Point(12, 79)
        Me.gpbLastShikyuKbn.Name = "gpbLastShikyuKbn"
        Me.gpbLastShikyuKbn.Size = New System.Drawing.Size(435, 59)
        Me.gpbLastShikyuKbn.TabIndex = 1
        Me.gpbLastShikyuKbn.Text = "最終支給は？"
        '
        'txtLastShikyuTsukiKaiShoyo
        '
        Me.txtLastShikyuTsukiKaiShoyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiShoyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtLastShikyuTsukiKaiShoyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#", "", "", "-", "", "", "")
        Me.txtLastShikyuTsukiKaiShoyo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtLastShikyuTsukiKaiShoyo.Format = New GrapeCity.Win.Input.NumberFormat("#", "", "", "-", "", "", "")
        Me.txtLastShikyuTsukiKaiShoyo.Location = New System.Drawing.Point(294, 27)
        Me.txtLastShikyuTsukiKaiShoyo.MaxValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiShoyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiShoyo.Name = "txtLastShikyuTsukiKaiShoyo"
        Me.txtLastShikyuTsukiKaiShoyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtLastShikyuTsukiKaiShoyo.Size = New System.Drawing.Size(33, 22)
        Me.txtLastShikyuTsukiKaiShoyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtLastShikyuTsukiKaiShoyo.TabIndex = 3
        Me.txtLastShikyuTsukiKaiShoyo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtLastShikyuTsukiKaiShoyo.Value = Nothing
        '
        'lblLastShikyuTsukiKaiShoyo
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblLastShikyuTsukiKaiShoyo.Appearance = Appearance2
        Me.lblLastShikyuTsukiKaiShoyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLastShikyuTsukiKaiShoyo.Location = New System.Drawing.Point(333, 30)
        Me.lblLastShikyuTsukiKaiShoyo.Name = "lblLastShikyuTsukiKaiShoyo"
        Me.lblLastShikyuTsukiKaiShoyo.Size = New System.Drawing.Size(21, 18)
        Me.lblLastShikyuTsukiKaiShoyo.TabIndex = 18
        Me.lblLastShikyuTsukiKaiShoyo.Text = "回"
        '
        'lblLastShikyuTsukiKaiKyuyo
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblLastShikyuTsukiKaiKyuyo.Appearance = Appearance3
        Me.lblLastShikyuTsukiKaiKyuyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLastShikyuTsukiKaiKyuyo.Location = New System.Drawing.Point(112, 30)
        Me.lblLastShikyuTsukiKaiKyuyo.Name = "lblLastShikyuTsukiKaiKyuyo"
        Me.lblLastShikyuTsukiKaiKyuyo.Size = New System.Drawing.Size(21, 18)
        Me.lblLastShikyuTsukiKaiKyuyo.TabIndex = 17
        Me.lblLastShikyuTsukiKaiKyuyo.Text = "月"
        '
        'txtLastShikyuTsukiKaiKyuyo
        '
        Me.txtLastShikyuTsukiKaiKyuyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiKyuyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtLastShikyuTsukiKaiKyuyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtLastShikyuTsukiKaiKyuyo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtLastShikyuTsukiKaiKyuyo.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtLastShikyuTsukiKaiKyuyo.Location = New System.Drawing.Point(73, 27)
        Me.txtLastShikyuTsukiKaiKyuyo.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiKyuyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtLastShikyuTsukiKaiKyuyo.Name = "txtLastShikyuTsukiKaiKyuyo"
        Me.txtLastShikyuTsukiKaiKyuyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtLastShikyuTsukiKaiKyuyo.Size = New System.Drawing.Size(33, 22)
        Me.txtLastShikyuTsukiKaiKyuyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtLastShikyuTsukiKaiKyuyo.TabIndex = 1
        Me.txtLastShikyuTsukiKaiKyuyo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtLastShikyuTsukiKaiKyuyo.Value = Nothing
        '
        'optLastShikyuKbnKyuyo
        '
        Me.optLastShikyuKbnKyuyo.AutoSize = True
        Me.optLastShikyuKbnKyuyo.Location = New System.Drawing.Point(16, 28)
        Me.optLastShikyuKbnKyuyo.Name = "optLastShikyuKbnKyuyo"
        Me.optLastShikyuKbnKyuyo.Size = New System.Drawing.Size(57, 19)
        Me.optLastShikyuKbnKyuyo.TabIndex = 0
        Me.optLastShikyuKbnKyuyo.Text = "給料"
        Me.optLastShikyuKbnKyuyo.UseVisualStyleBackColor = True
        '
        'optLastShikyuKbnShoyo
        '
        Me.optLastShikyuKbnShoyo.AutoSize = True
        Me.optLastShikyuKbnShoyo.Location = New System.Drawing.Point(239, 28)
        Me.optLastShikyuKbnShoyo.Name = "optLastShikyuKbnShoyo"
        Me.optLastShikyuKbnShoyo.Size = New System.Drawing.Size(57, 19)
        Me.optLastShikyuKbnShoyo.TabIndex = 2
        Me.optLastShikyuKbnShoyo.Text = "賞与"
        Me.optLastShikyuKbnShoyo.UseVisualStyleBackColor = True
        '
        'gpbNkyNenchoAutoRendoKbn
        '
        Me.gpbNkyNenchoAutoRendoKbn.Controls.Add(Me.optNkyNenchoAutoRendoKbnSuru)
        Me.gpbNkyNenchoAutoRendoKbn.Controls.Add(Me.optNkyNenchoAutoRendoKbnShinai)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbNkyNenchoAutoRendoKbn.HeaderAppearance = Appearance4
        Me.gpbNkyNenchoAutoRendoKbn.Location = New System.Drawing.Point(12, 12)
        Me.gpbNkyNenchoAutoRendoKbn.Name = "gpbNkyNenchoAutoRendoKbn"
        Me.gpbNkyNenchoAutoRendoKbn.Size = New System.Drawing.Size(435, 59)
        Me.gpbNkyNenchoAutoRendoKbn.TabIndex = 0
        Me.gpbNkyNenchoAutoRendoKbn.Text = "給与計算データを年末調整システムに自動連動する"
        '
        'optNkyNenchoAutoRendoKbnSuru
        '
        Me.optNkyNenchoAutoRendoKbnSuru.AutoSize = True
        Me.optNkyNenchoAutoRendoKbnSuru.Location = New System.Drawing.Point(16, 28)
        Me.optNkyNenchoAutoRendoKbnSuru.Name = "optNkyNenchoAutoRendoKbnSuru"
        Me.optNkyNenchoAutoRendoKbnSuru.Size = New System.Drawing.Size(89, 19)
        Me.optNkyNenchoAutoRendoKbnSuru.TabIndex = 0
        Me.optNkyNenchoAutoRendoKbnSuru.TabStop = True
        Me.optNkyNenchoAutoRendoKbnSuru.Text = "連動する"
        Me.optNkyNenchoAutoRendoKbnSuru.UseVisualStyleBackColor = True
        '
        'optNkyNenchoAutoRendoKbnShinai
        '
        Me.optNkyNenchoAutoRendoKbnShinai.AutoSize = True
        Me.optNkyNenchoAutoRendoKbnShinai.Location = New System.Drawing.Point(239, 28)
        Me.optNkyNenchoAutoRendoKbnShinai.Name = "optNkyNenchoAutoRendoKbnShinai"
        Me.optNkyNenchoAutoRendoKbnShinai.Size = New System.Drawing.Size(105, 19)
        Me.optNkyNenchoAutoRendoKbnShinai.TabIndex = 1
        Me.optNkyNenchoAutoRendoKbnShinai.TabStop = True
        Me.optNkyNenchoAutoRendoKbnShinai.Text = "連動しない"
        Me.optNkyNenchoAutoRendoKbnShinai.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCancel.ExecuteEnterClick = False
        Me.btnCancel.Location = New System.Drawing.Point(908, 649)
        Me.btnCancel.MoveShiftEnter = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 32)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNenchoShainDelete
        '
        Me.btnNenchoShainDelete.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnNenchoShainDelete.Enabled = False
        Me.btnNenchoShainDelete.ExecuteEnterClick = False
        Me.btnNenchoShainDelete.Location = New System.Drawing.Point(152, 117)
        Me.btnNenchoShainDelete.MoveShiftEnter = True
        Me.btnNenchoShainDelete.Name = "btnNenchoShainDelete"
        Me.btnNenchoShainDelete.Size = New System.Drawing.Size(130, 32)
        Me.btnNenchoShainDelete.TabIndex = 1
        Me.btnNenchoShainDelete.Text = "データ削除"
        Me.btnNenchoShainDelete.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'chkNenchoShainDelete
        '
        Appearance5.FontData.SizeInPoints = 9.0!
        Me.chkNenchoShainDelete.Appearance = Appearance5
        Me.chkNenchoShainDelete.Location = New System.Drawing.Point(10, 22)
        Me.chkNenchoShainDelete.Name = "chkNenchoShainDelete"
        Me.chkNenchoShainDelete.Size = New System.Drawing.Size(286, 20)
        Me.chkNenchoShainDelete.TabIndex = 0
        Me.chkNenchoShainDelete.Text = "年末調整システムの社員データ削除を実施する"
        '
        'gpbNenchoShainDelete
        '
        Me.gpbNenchoShainDelete.Controls.Add(Me.lblNenchoShainDelete2)
        Me.gpbNenchoShainDelete.Controls.Add(Me.lblNenchoShainDelete4)
        Me.gpbNenchoShainDelete.Controls.Add(Me.lblNenchoShainDelete3)
        Me.gpbNenchoShainDelete.Controls.Add(Me.lblNenchoShainDelete1)
        Me.gpbNenchoShainDelete.Controls.Add(Me.chkNenchoShainDelete)
        Me.gpbNenchoShainDelete.Controls.Add(Me.btnNenchoShainDelete)
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbNenchoShainDelete.HeaderAppearance = Appearance6
        Me.gpbNenchoShainDelete.Location = New System.Drawing.Point(12, 471)
        Me.gpbNenchoShainDelete.Name = "gpbNenchoShainDelete"
        Me.gpbNenchoShainDelete.Size = New System.Drawing.Size(435, 166)
        Me.gpbNenchoShainDelete.TabIndex = 4
        Me.gpbNenchoShainDelete.Text = "年末調整システムの社員データ削除"
        '
        'lblNenchoShainDelete2
        '
        Appearance7.ForeColor = System.Drawing.Color.Red
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblNenchoShainDelete2.Appearance = Appearance7
        Me.lblNenchoShainDelete2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoShainDelete2.Location = New System.Drawing.Point(10, 61)
        Me.lblNenchoShainDelete2.Name = "lblNenchoShainDelete2"
        Me.lblNenchoShainDelete2.Size = New System.Drawing.Size(416, 14)
        Me.lblNenchoShainDelete2.TabIndex = 12
        Me.lblNenchoShainDelete2.Text = "　削除されます。"
        '
        'lblNenchoShainDelete4
        '
        Appearance8.ForeColor = System.Drawing.Color.Red
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblNenchoShainDelete4.Appearance = Appearance8
        Me.lblNenchoShainDelete4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoShainDelete4.Location = New System.Drawing.Point(10, 95)
        Me.lblNenchoShainDelete4.Name = "lblNenchoShainDelete4"
        Me.lblNenchoShainDelete4.Size = New System.Drawing.Size(416, 14)
        Me.lblNenchoShainDelete4.TabIndex = 11
        Me.lblNenchoShainDelete4.Text = "　発生した場合のみ、処理を実施してください。"
        '
        'lblNenchoShainDelete3
        '
        Appearance9.ForeColor = System.Drawing.Color.Red
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblNenchoShainDelete3.Appearance = Appearance9
        Me.lblNenchoShainDelete3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoShainDelete3.Location = New System.Drawing.Point(10, 78)
        Me.lblNenchoShainDelete3.Name = "lblNenchoShainDelete3"
        Me.lblNenchoShainDelete3.Size = New System.Drawing.Size(416, 14)
        Me.lblNenchoShainDelete3.TabIndex = 10
        Me.lblNenchoShainDelete3.Text = "　入力済みのデータが削除されますのでデータ連動に不整合が"
        '
        'lblNenchoShainDelete1
        '
        Appearance10.ForeColor = System.Drawing.Color.Red
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblNenchoShainDelete1.Appearance = Appearance10
        Me.lblNenchoShainDelete1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoShainDelete1.Location = New System.Drawing.Point(10, 44)
        Me.lblNenchoShainDelete1.Name = "lblNenchoShainDelete1"
        Me.lblNenchoShainDelete1.Size = New System.Drawing.Size(416, 14)
        Me.lblNenchoShainDelete1.TabIndex = 9
        Me.lblNenchoShainDelete1.Text = "※年末調整システムに登録されている全ての社員データが"
        '
        'gpbChui
        '
        Me.gpbChui.Controls.Add(Me.lblRendoSelect10)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect12)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect11)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput3)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput4)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput13)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput14)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput12)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput11)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput10)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput9)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput8)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput7)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput6)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect3)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect8)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect7)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect6)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect5)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect4)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect9)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput5)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect2)
        Me.gpbChui.Controls.Add(Me.lblRendoSelect1)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput2)
        Me.gpbChui.Controls.Add(Me.lblNenchoDataInput1)
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbChui.HeaderAppearance = Appearance11
        Me.gpbChui.Location = New System.Drawing.Point(453, 12)
        Me.gpbChui.Name = "gpbChui"
        Me.gpbChui.Size = New System.Drawing.Size(549, 625)
        Me.gpbChui.TabIndex = 4
        Me.gpbChui.Text = "ご注意"
        '
        'lblRendoSelect10
        '
        Appearance12.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblRendoSelect10.Appearance = Appearance12
        Me.lblRendoSelect10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect10.Location = New System.Drawing.Point(28, 462)
        Me.lblRendoSelect10.Name = "lblRendoSelect10"
        Me.lblRendoSelect10.Size = New System.Drawing.Size(504, 17)
        Me.lblRendoSelect10.TabIndex = 36
        Me.lblRendoSelect10.Text = "の「社員データ取込」は実施できなくなります。"
        '
        'lblRendoSelect12
        '
        Appearance13.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblRendoSelect12.Appearance = Appearance13
        Me.lblRendoSelect12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect12.Location = New System.Drawing.Point(27, 502)
        Me.lblRendoSelect12.Name = "lblRendoSelect12"
        Me.lblRendoSelect12.Size = New System.Drawing.Size(324, 14)
        Me.lblRendoSelect12.TabIndex = 35
        Me.lblRendoSelect12.Text = "連動されません。"
        '
        'lblRendoSelect11
        '
        Appearance14.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblRendoSelect11.Appearance = Appearance14
        Me.lblRendoSelect11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect11.Location = New System.Drawing.Point(27, 485)
        Me.lblRendoSelect11.Name = "lblRendoSelect11"
        Me.lblRendoSelect11.Size = New System.Drawing.Size(464, 14)
        Me.lblRendoSelect11.TabIndex = 34
        Me.lblRendoSelect11.Text = "給与計算システムに登録している社員のうち、前年以前に退職した社員は"
        '
        'lblNenchoDataInput3
        '
        Appearance15.ForeColor = System.Drawing.Color.Red
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput3.Appearance = Appearance15
        Me.lblNenchoDataInput3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput3.Location = New System.Drawing.Point(17, 62)
        Me.lblNenchoDataInput3.Name = "lblNenchoDataInput3"
        Me.lblNenchoDataInput3.Size = New System.Drawing.Size(515, 14)
        Me.lblNenchoDataInput3.TabIndex = 33
        Me.lblNenchoDataInput3.Text = "(異なる社員のデータが紐づいたり、年末調整システムで入力したデータが"
        '
        'lblNenchoDataInput4
        '
        Appearance16.ForeColor = System.Drawing.Color.Red
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput4.Appearance = Appearance16
        Me.lblNenchoDataInput4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput4.Location = New System.Drawing.Point(17, 79)
        Me.lblNenchoDataInput4.Name = "lblNenchoDataInput4"
        Me.lblNenchoDataInput4.Size = New System.Drawing.Size(461, 14)
        Me.lblNenchoDataInput4.TabIndex = 32
        Me.lblNenchoDataInput4.Text = " 削除されるなど支障が発生します。)"
        '
        'lblNenchoDataInput13
        '
        Appearance17.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput13.Appearance = Appearance17
        Me.lblNenchoDataInput13.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput13.Location = New System.Drawing.Point(17, 241)
        Me.lblNenchoDataInput13.Name = "lblNenchoDataInput13"
        Me.lblNenchoDataInput13.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput13.TabIndex = 31
        Me.lblNenchoDataInput13.Text = "　　実施してください。"
        '
        'lblNenchoDataInput14
        '
        Appearance18.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput14.Appearance = Appearance18
        Me.lblNenchoDataInput14.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput14.Location = New System.Drawing.Point(17, 258)
        Me.lblNenchoDataInput14.Name = "lblNenchoDataInput14"
        Me.lblNenchoDataInput14.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput14.TabIndex = 24
        Me.lblNenchoDataInput14.Text = "　　(追加社員は社員コードのみ登録してください。)"
        '
        'lblNenchoDataInput12
        '
        Appearance19.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput12.Appearance = Appearance19
        Me.lblNenchoDataInput12.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput12.Location = New System.Drawing.Point(17, 224)
        Me.lblNenchoDataInput12.Name = "lblNenchoDataInput12"
        Me.lblNenchoDataInput12.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput12.TabIndex = 30
        Me.lblNenchoDataInput12.Text = "　　同一社員コードの社員を追加の上、『12 給与への過不足戻し』を"
        '
        'lblNenchoDataInput11
        '
        Appearance20.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput11.Appearance = Appearance20
        Me.lblNenchoDataInput11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput11.Location = New System.Drawing.Point(17, 207)
        Me.lblNenchoDataInput11.Name = "lblNenchoDataInput11"
        Me.lblNenchoDataInput11.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput11.TabIndex = 29
        Me.lblNenchoDataInput11.Text = "　　給与計算システムに社員を登録済みの場合は給与計算システムに"
        '
        'lblNenchoDataInput10
        '
        Appearance21.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput10.Appearance = Appearance21
        Me.lblNenchoDataInput10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput10.Location = New System.Drawing.Point(17, 190)
        Me.lblNenchoDataInput10.Name = "lblNenchoDataInput10"
        Me.lblNenchoDataInput10.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput10.TabIndex = 25
        Me.lblNenchoDataInput10.Text = "　　全社員を一括で給与計算システムに登録できます。"
        '
        'lblNenchoDataInput9
        '
        Appearance22.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput9.Appearance = Appearance22
        Me.lblNenchoDataInput9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput9.Location = New System.Drawing.Point(17, 173)
        Me.lblNenchoDataInput9.Name = "lblNenchoDataInput9"
        Me.lblNenchoDataInput9.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput9.TabIndex = 27
        Me.lblNenchoDataInput9.Text = "　　年末調整システムの『12 給与への過不足戻し』で年末調整システムの"
        '
        'lblNenchoDataInput8
        '
        Appearance23.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput8.Appearance = Appearance23
        Me.lblNenchoDataInput8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput8.Location = New System.Drawing.Point(17, 156)
        Me.lblNenchoDataInput8.Name = "lblNenchoDataInput8"
        Me.lblNenchoDataInput8.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput8.TabIndex = 26
        Me.lblNenchoDataInput8.Text = "　※給与計算システムに社員が1人も登録されていない場合、"
        '
        'lblNenchoDataInput7
        '
        Appearance24.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput7.Appearance = Appearance24
        Me.lblNenchoDataInput7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput7.Location = New System.Drawing.Point(17, 139)
        Me.lblNenchoDataInput7.Name = "lblNenchoDataInput7"
        Me.lblNenchoDataInput7.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput7.TabIndex = 25
        Me.lblNenchoDataInput7.Text = "・給与計算システムと年末調整システムで社員コードが一致している"
        '
        'lblNenchoDataInput6
        '
        Appearance25.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput6.Appearance = Appearance25
        Me.lblNenchoDataInput6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput6.Location = New System.Drawing.Point(17, 122)
        Me.lblNenchoDataInput6.Name = "lblNenchoDataInput6"
        Me.lblNenchoDataInput6.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput6.TabIndex = 23
        Me.lblNenchoDataInput6.Text = "　登録されている(※)"
        '
        'lblRendoSelect3
        '
        Appearance26.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblRendoSelect3.Appearance = Appearance26
        Me.lblRendoSelect3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect3.Location = New System.Drawing.Point(22, 337)
        Me.lblRendoSelect3.Name = "lblRendoSelect3"
        Me.lblRendoSelect3.Size = New System.Drawing.Size(369, 14)
        Me.lblRendoSelect3.TabIndex = 22
        Me.lblRendoSelect3.Text = "（年末調整システムでは実施できなくなります。）"
        '
        'lblRendoSelect8
        '
        Appearance27.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblRendoSelect8.Appearance = Appearance27
        Me.lblRendoSelect8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect8.Location = New System.Drawing.Point(36, 422)
        Me.lblRendoSelect8.Name = "lblRendoSelect8"
        Me.lblRendoSelect8.Size = New System.Drawing.Size(191, 14)
        Me.lblRendoSelect8.TabIndex = 21
        Me.lblRendoSelect8.Text = "・『26 社員コード変更』"
        '
        'lblRendoSelect7
        '
        Appearance28.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblRendoSelect7.Appearance = Appearance28
        Me.lblRendoSelect7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect7.Location = New System.Drawing.Point(36, 405)
        Me.lblRendoSelect7.Name = "lblRendoSelect7"
        Me.lblRendoSelect7.Size = New System.Drawing.Size(500, 14)
        Me.lblRendoSelect7.TabIndex = 20
        Me.lblRendoSelect7.Text = "・『21 社員データ入力』『22 給与データ月別入力』での社員の追加や削除"
        '
        'lblRendoSelect6
        '
        Appearance29.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblRendoSelect6.Appearance = Appearance29
        Me.lblRendoSelect6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect6.Location = New System.Drawing.Point(36, 388)
        Me.lblRendoSelect6.Name = "lblRendoSelect6"
        Me.lblRendoSelect6.Size = New System.Drawing.Size(191, 14)
        Me.lblRendoSelect6.TabIndex = 19
        Me.lblRendoSelect6.Text = "・『04 役職情報登録・訂正』"
        '
        'lblRendoSelect5
        '
        Appearance30.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblRendoSelect5.Appearance = Appearance30
        Me.lblRendoSelect5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect5.Location = New System.Drawing.Point(36, 371)
        Me.lblRendoSelect5.Name = "lblRendoSelect5"
        Me.lblRendoSelect5.Size = New System.Drawing.Size(191, 14)
        Me.lblRendoSelect5.TabIndex = 18
        Me.lblRendoSelect5.Text = "・『03 市町村登録・訂正』"
        '
        'lblRendoSelect4
        '
        Appearance31.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblRendoSelect4.Appearance = Appearance31
        Me.lblRendoSelect4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect4.Location = New System.Drawing.Point(36, 354)
        Me.lblRendoSelect4.Name = "lblRendoSelect4"
        Me.lblRendoSelect4.Size = New System.Drawing.Size(191, 14)
        Me.lblRendoSelect4.TabIndex = 17
        Me.lblRendoSelect4.Text = "・『02 部課登録・訂正』"
        '
        'lblRendoSelect9
        '
        Appearance32.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblRendoSelect9.Appearance = Appearance32
        Me.lblRendoSelect9.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect9.Location = New System.Drawing.Point(27, 445)
        Me.lblRendoSelect9.Name = "lblRendoSelect9"
        Me.lblRendoSelect9.Size = New System.Drawing.Size(516, 14)
        Me.lblRendoSelect9.TabIndex = 16
        Me.lblRendoSelect9.Text = "年末調整システムの『11 給与からのデータ引用』、『13 社員データ抽出・取込』"
        '
        'lblNenchoDataInput5
        '
        Appearance33.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput5.Appearance = Appearance33
        Me.lblNenchoDataInput5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput5.Location = New System.Drawing.Point(17, 105)
        Me.lblNenchoDataInput5.Name = "lblNenchoDataInput5"
        Me.lblNenchoDataInput5.Size = New System.Drawing.Size(518, 14)
        Me.lblNenchoDataInput5.TabIndex = 15
        Me.lblNenchoDataInput5.Text = "・年末調整システムに登録されている全社員が給与計算システムにも"
        '
        'lblRendoSelect2
        '
        Appearance34.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblRendoSelect2.Appearance = Appearance34
        Me.lblRendoSelect2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect2.Location = New System.Drawing.Point(22, 320)
        Me.lblRendoSelect2.Name = "lblRendoSelect2"
        Me.lblRendoSelect2.Size = New System.Drawing.Size(369, 14)
        Me.lblRendoSelect2.TabIndex = 13
        Me.lblRendoSelect2.Text = "以下の操作は給与計算システムから実施してください。"
        '
        'lblRendoSelect1
        '
        Appearance35.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblRendoSelect1.Appearance = Appearance35
        Me.lblRendoSelect1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRendoSelect1.Location = New System.Drawing.Point(6, 297)
        Me.lblRendoSelect1.Name = "lblRendoSelect1"
        Me.lblRendoSelect1.Size = New System.Drawing.Size(432, 21)
        Me.lblRendoSelect1.TabIndex = 12
        Me.lblRendoSelect1.Text = "■「連動する」を選択した場合"
        '
        'lblNenchoDataInput2
        '
        Appearance36.ForeColor = System.Drawing.Color.Red
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput2.Appearance = Appearance36
        Me.lblNenchoDataInput2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput2.Location = New System.Drawing.Point(17, 45)
        Me.lblNenchoDataInput2.Name = "lblNenchoDataInput2"
        Me.lblNenchoDataInput2.Size = New System.Drawing.Size(461, 14)
        Me.lblNenchoDataInput2.TabIndex = 11
        Me.lblNenchoDataInput2.Text = "必ず以下の要件を満たしてから「連動する」を選択してください。"
        '
        'lblNenchoDataInput1
        '
        Appearance37.ForeColor = System.Drawing.Color.Red
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblNenchoDataInput1.Appearance = Appearance37
        Me.lblNenchoDataInput1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNenchoDataInput1.Location = New System.Drawing.Point(6, 22)
        Me.lblNenchoDataInput1.Name = "lblNenchoDataInput1"
        Me.lblNenchoDataInput1.Size = New System.Drawing.Size(432, 21)
        Me.lblNenchoDataInput1.TabIndex = 10
        Me.lblNenchoDataInput1.Text = "■既に年末調整システムのデータを入力している場合"
        '
        'gpbLastShotokuZeiIkoKbn
        '
        Me.gpbLastShotokuZeiIkoKbn.Controls.Add(Me.optLastShotokuZeiIkoKbnShinai)
        Me.gpbLastShotokuZeiIkoKbn.Controls.Add(Me.optLastShotokuZeiIkoKbnSuru)
        Appearance38.ForeColor = System.Drawing.Color.Blue
        Me.gpbLastShotokuZeiIkoKbn.HeaderAppearance = Appearance38
        Me.gpbLastShotokuZeiIkoKbn.Location = New System.Drawing.Point(12, 144)
        Me.gpbLastShotokuZeiIkoKbn.Name = "gpbLastShotokuZeiIkoKbn"
        Me.gpbLastShotokuZeiIkoKbn.Size = New System.Drawing.Size(435, 59)
        Me.gpbLastShotokuZeiIkoKbn.TabIndex = 2
        Me.gpbLastShotokuZeiIkoKbn.Text = "最終支給分の所得税の移行"
        '
        'optLastShotokuZeiIkoKbnShinai
        '
        Me.optLastShotokuZeiIkoKbnShinai.AutoSize = True
        Me.optLastShotokuZeiIkoKbnShinai.Location = New System.Drawing.Point(16, 28)
        Me.optLastShotokuZeiIkoKbnShinai.Name = "optLastShotokuZeiIkoKbnShinai"
        Me.optLastShotokuZeiIkoKbnShinai.Size = New System.Drawing.Size(217, 19)
        Me.optLastShotokuZeiIkoKbnShinai.TabIndex = 0
        Me.optLastShotokuZeiIkoKbnShinai.Text = "しない（乙欄社員を除く）"
        Me.optLastShotokuZeiIkoKbnShinai.UseVisualStyleBackColor = True
        '
        'optLastShotokuZeiIkoKbnSuru
        '
        Me.optLastShotokuZeiIkoKbnSuru.AutoSize = True
        Me.optLastShotokuZeiIkoKbnSuru.Location = New System.Drawing.Point(239, 28)
        Me.optLastShotokuZeiIkoKbnSuru.Name = "optLastShotokuZeiIkoKbnSuru"
        Me.optLastShotokuZeiIkoKbnSuru.Size = New System.Drawing.Size(57, 19)
        Me.optLastShotokuZeiIkoKbnSuru.TabIndex = 1
        Me.optLastShotokuZeiIkoKbnSuru.Text = "する"
        Me.optLastShotokuZeiIkoKbnSuru.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnHelp.ExecuteEnterClick = False
        Me.btnHelp.Location = New System.Drawing.Point(12, 649)
        Me.btnHelp.MoveShiftEnter = True
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(94, 32)
        Me.btnHelp.TabIndex = 5
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "F1：ヘルプ"
        Me.btnHelp.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblSpecialShori1
        '
        Appearance39.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblSpecialShori1.Appearance = Appearance39
        Me.lblSpecialShori1.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSpecialShori1.Location = New System.Drawing.Point(92, 252)
        Me.lblSpecialShori1.Name = "lblSpecialShori1"
        Me.lblSpecialShori1.Size = New System.Drawing.Size(275, 20)
        Me.lblSpecialShori1.TabIndex = 18
        Me.lblSpecialShori1.Text = "－－　特　別　処　理　－－"
        '
        'gpbAllShainIkkatsuRendo
        '
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo3)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo6)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo5)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo4)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo2)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.lblAllShainIkkatsuRendo1)
        Me.gpbAllShainIkkatsuRendo.Controls.Add(Me.chkAllShainIkkatsuRendo)
        Appearance40.ForeColor = System.Drawing.Color.Blue
        Me.gpbAllShainIkkatsuRendo.HeaderAppearance = Appearance40
        Me.gpbAllShainIkkatsuRendo.Location = New System.Drawing.Point(12, 303)
        Me.gpbAllShainIkkatsuRendo.Name = "gpbAllShainIkkatsuRendo"
        Me.gpbAllShainIkkatsuRendo.Size = New System.Drawing.Size(435, 161)
        Me.gpbAllShainIkkatsuRendo.TabIndex = 3
        Me.gpbAllShainIkkatsuRendo.Text = "全社員一括再引用"
        '
        'lblAllShainIkkatsuRendo3
        '
        Appearance41.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo3.Appearance = Appearance41
        Me.lblAllShainIkkatsuRendo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo3.Location = New System.Drawing.Point(9, 85)
        Me.lblAllShainIkkatsuRendo3.Name = "lblAllShainIkkatsuRendo3"
        Me.lblAllShainIkkatsuRendo3.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo3.TabIndex = 35
        Me.lblAllShainIkkatsuRendo3.Text = "へ再引用する際にチェックを入れてから、「05 年末調整関連処理」を"
        '
        'lblAllShainIkkatsuRendo6
        '
        Appearance42.ForeColor = System.Drawing.Color.Red
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo6.Appearance = Appearance42
        Me.lblAllShainIkkatsuRendo6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo6.Location = New System.Drawing.Point(10, 134)
        Me.lblAllShainIkkatsuRendo6.Name = "lblAllShainIkkatsuRendo6"
        Me.lblAllShainIkkatsuRendo6.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo6.TabIndex = 34
        Me.lblAllShainIkkatsuRendo6.Text = "　次回の年末調整関連処理の起動に時間がかかる場合があります。"
        '
        'lblAllShainIkkatsuRendo5
        '
        Appearance43.ForeColor = System.Drawing.Color.Red
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo5.Appearance = Appearance43
        Me.lblAllShainIkkatsuRendo5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo5.Location = New System.Drawing.Point(10, 117)
        Me.lblAllShainIkkatsuRendo5.Name = "lblAllShainIkkatsuRendo5"
        Me.lblAllShainIkkatsuRendo5.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo5.TabIndex = 33
        Me.lblAllShainIkkatsuRendo5.Text = "※全社員の個人データと給与データの再引用を実施するため、"
        '
        'lblAllShainIkkatsuRendo4
        '
        Appearance44.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo4.Appearance = Appearance44
        Me.lblAllShainIkkatsuRendo4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo4.Location = New System.Drawing.Point(10, 102)
        Me.lblAllShainIkkatsuRendo4.Name = "lblAllShainIkkatsuRendo4"
        Me.lblAllShainIkkatsuRendo4.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo4.TabIndex = 32
        Me.lblAllShainIkkatsuRendo4.Text = "起動してください。"
        '
        'lblAllShainIkkatsuRendo2
        '
        Appearance45.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo2.Appearance = Appearance45
        Me.lblAllShainIkkatsuRendo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo2.Location = New System.Drawing.Point(10, 68)
        Me.lblAllShainIkkatsuRendo2.Name = "lblAllShainIkkatsuRendo2"
        Me.lblAllShainIkkatsuRendo2.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo2.TabIndex = 30
        Me.lblAllShainIkkatsuRendo2.Text = "給与計算システムの明細データより年末調整システムの給与・賞与データ"
        '
        'lblAllShainIkkatsuRendo1
        '
        Appearance46.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblAllShainIkkatsuRendo1.Appearance = Appearance46
        Me.lblAllShainIkkatsuRendo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAllShainIkkatsuRendo1.Location = New System.Drawing.Point(10, 51)
        Me.lblAllShainIkkatsuRendo1.Name = "lblAllShainIkkatsuRendo1"
        Me.lblAllShainIkkatsuRendo1.Size = New System.Drawing.Size(416, 14)
        Me.lblAllShainIkkatsuRendo1.TabIndex = 31
        Me.lblAllShainIkkatsuRendo1.Text = "年末調整システムの給与・賞与データを誤って消してしまった場合など、"
        '
        'chkAllShainIkkatsuRendo
        '
        Appearance47.FontData.SizeInPoints = 9.0!
        Me.chkAllShainIkkatsuRendo.Appearance = Appearance47
        Me.chkAllShainIkkatsuRendo.Location = New System.Drawing.Point(10, 22)
        Me.chkAllShainIkkatsuRendo.Name = "chkAllShainIkkatsuRendo"
        Me.chkAllShainIkkatsuRendo.Size = New System.Drawing.Size(317, 20)
        Me.chkAllShainIkkatsuRendo.TabIndex = 0
        Me.chkAllShainIkkatsuRendo.Text = "全社員の給与データを年調データに一括再引用する"
        '
        'lblSpecialShori2
        '
        Appearance48.ForeColor = System.Drawing.Color.Red
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblSpecialShori2.Appearance = Appearance48
        Me.lblSpecialShori2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSpecialShori2.Location = New System.Drawing.Point(33, 274)
        Me.lblSpecialShori2.Name = "lblSpecialShori2"
        Me.lblSpecialShori2.Size = New System.Drawing.Size(392, 21)
        Me.lblSpecialShori2.TabIndex = 20
        Me.lblSpecialShori2.Text = "※以下は必要な場合のみ、設定（実施）してください"
        '
        'frmNkyNenchoRendoSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblSpecialShori2)
        Me.Controls.Add(Me.gpbAllShainIkkatsuRendo)
        Me.Controls.Add(Me.lblSpecialShori1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.gpbLastShotokuZeiIkoKbn)
        Me.Controls.Add(Me.gpbChui)
        Me.Controls.Add(Me.gpbNenchoShainDelete)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.gpbLastShikyuKbn)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gpbNkyNenchoAutoRendoKbn)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyNenchoRendoSetting"
        Me.Text = "年末調整自動連動設定"
        CType(Me.gpbLastShikyuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLastShikyuKbn.ResumeLayout(False)
        Me.gpbLastShikyuKbn.PerformLayout()
        CType(Me.txtLastShikyuTsukiKaiShoyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLastShikyuTsukiKaiKyuyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbNkyNenchoAutoRendoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNkyNenchoAutoRendoKbn.ResumeLayout(False)
        Me.gpbNkyNenchoAutoRendoKbn.PerformLayout()
        CType(Me.chkNenchoShainDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbNenchoShainDelete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbNenchoShainDelete.ResumeLayout(False)
        CType(Me.gpbChui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbChui.ResumeLayout(False)
        CType(Me.gpbLastShotokuZeiIkoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLastShotokuZeiIkoKbn.ResumeLayout(False)
        Me.gpbLastShotokuZeiIkoKbn.PerformLayout()
        CType(Me.gpbAllShainIkkatsuRendo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbAllShainIkkatsuRendo.ResumeLayout(False)
        CType(Me.chkAllShainIkkatsuRendo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As Framework.UI.JalnorexButton
    Friend WithEvents gpbLastShikyuKbn As Framework.UI.JalnorexGroupBox
    Friend WithEvents optLastShikyuKbnKyuyo As Framework.UI.JalnorexRadioButton
    Friend WithEvents optLastShikyuKbnShoyo As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbNkyNenchoAutoRendoKbn As Framework.UI.JalnorexGroupBox
    Friend WithEvents optNkyNenchoAutoRendoKbnSuru As Framework.UI.JalnorexRadioButton
    Friend WithEvents optNkyNenchoAutoRendoKbnShinai As Framework.UI.JalnorexRadioButton
    Friend WithEvents btnCancel As Framework.UI.JalnorexButton
    Friend WithEvents btnNenchoShainDelete As Framework.UI.JalnorexButton
    Friend WithEvents chkNenchoShainDelete As Framework.UI.JalnorexCheckEditor
    Friend WithEvents gpbNenchoShainDelete As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblNenchoShainDelete1 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbChui As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblRendoSelect2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput5 As Framework.UI.JalnorexLabel
    Friend WithEvents txtLastShikyuTsukiKaiShoyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblLastShikyuTsukiKaiShoyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblLastShikyuTsukiKaiKyuyo As Framework.UI.JalnorexLabel
    Friend WithEvents txtLastShikyuTsukiKaiKyuyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbLastShotokuZeiIkoKbn As Framework.UI.JalnorexGroupBox
    Friend WithEvents optLastShotokuZeiIkoKbnShinai As Framework.UI.JalnorexRadioButton
    Friend WithEvents optLastShotokuZeiIkoKbnSuru As Framework.UI.JalnorexRadioButton
    Friend WithEvents btnHelp As Framework.UI.JalnorexButton
    Friend WithEvents lblNenchoDataInput3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput13 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput14 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoDataInput6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect8 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoShainDelete4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoShainDelete3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblNenchoShainDelete2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblRendoSelect10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSpecialShori1 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbAllShainIkkatsuRendo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblAllShainIkkatsuRendo6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblAllShainIkkatsuRendo5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblAllShainIkkatsuRendo4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblAllShainIkkatsuRendo2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblAllShainIkkatsuRendo1 As Framework.UI.JalnorexLabel
    Friend WithEvents chkAllShainIkkatsuRendo As Framework.UI.JalnorexCheckEditor
    Friend WithEvents lblSpecialShori2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblAllShainIkkatsuRendo3 As Framework.UI.JalnorexLabel
End Class

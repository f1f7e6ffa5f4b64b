<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShikyubiInput
    Inherits Jalnorex.Ixvorio.Framework.UI.FormBase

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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShikyubiInput))
        Me.pnlShainInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblShainShikyubiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainShikyubiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.lblShainShikyubiTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainShikyubiMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainShikyubiColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainShikyubiMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
        Me.btnShainShikyubiCalendar = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
        Me.btnCancel = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.cboShikyuKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.btnShikyubiCalendar = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
        Me.lblShikyubiMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyubiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShikyubiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShikyubiMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblShikyuTsuki = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyubiColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuTsukiColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuKbnTitleColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyubiTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuKbnTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuTsukiTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaishaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKyuyoWarning = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoWarning = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblAmanoWarning = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblChangeCheck = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnOK = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.pnlShainInfo.SuspendLayout()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainShikyubiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainShikyubiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShainShikyubiCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnShikyubiCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyubiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyubiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlShainInfo
        '
        Me.pnlShainInfo.Controls.Add(Me.txtShainCode)
        Me.pnlShainInfo.Controls.Add(Me.lblShainShikyubiDay)
        Me.pnlShainInfo.Controls.Add(Me.lblShainInfo)
        Me.pnlShainInfo.Controls.Add(Me.lblShainTitle)
        Me.pnlShainInfo.Controls.Add(Me.lblShainColon)
        Me.pnlShainInfo.Controls.Add(Me.txtShainShikyubiDay)
        Me.pnlShainInfo.Controls.Add(Me.lblShainShikyubiTitle)
        Me.pnlShainInfo.Controls.Add(Me.lblShainShikyubiMonth)
        Me.pnlShainInfo.Controls.Add(Me.lblShainShikyubiColon)
        Me.pnlShainInfo.Controls.Add(Me.lblShainName)
        Me.pnlShainInfo.Controls.Add(Me.txtShainShikyubiMonth)
        Me.pnlShainInfo.Controls.Add(Me.btnShainShikyubiCalendar)
        Me.pnlShainInfo.Location = New System.Drawing.Point(7, 156)
        Me.pnlShainInfo.Name = "pnlShainInfo"
        Me.pnlShainInfo.Size = New System.Drawing.Size(480, 120)
        Me.pnlShainInfo.TabIndex = 4
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.[False]
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.txtShainCode.Cursor = System.Windows.Forms.Cursors.Default
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(149, 31)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.ReadOnly = True
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 0
        Me.txtShainCode.TabStop = False
        Me.txtShainCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Near
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblShainShikyubiDay
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblShainShikyubiDay.Appearance = Appearance1
        Me.lblShainShikyubiDay.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShainShikyubiDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainShikyubiDay.JustifyFull = True
        Me.lblShainShikyubiDay.Location = New System.Drawing.Point(229, 64)
        Me.lblShainShikyubiDay.Name = "lblShainShikyubiDay"
        Me.lblShainShikyubiDay.Size = New System.Drawing.Size(16, 24)
        Me.lblShainShikyubiDay.TabIndex = 0
        Me.lblShainShikyubiDay.Text = "日"
        '
        'lblShainInfo
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblShainInfo.Appearance = Appearance17
        Me.lblShainInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainInfo.Location = New System.Drawing.Point(20, 3)
        Me.lblShainInfo.Name = "lblShainInfo"
        Me.lblShainInfo.Size = New System.Drawing.Size(100, 20)
        Me.lblShainInfo.TabIndex = 0
        Me.lblShainInfo.Text = "社員情報"
        '
        'lblShainTitle
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblShainTitle.Appearance = Appearance2
        Me.lblShainTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainTitle.JustifyFull = True
        Me.lblShainTitle.Location = New System.Drawing.Point(30, 32)
        Me.lblShainTitle.Name = "lblShainTitle"
        Me.lblShainTitle.Size = New System.Drawing.Size(90, 23)
        Me.lblShainTitle.TabIndex = 0
        Me.lblShainTitle.Text = "社員"
        '
        'lblShainColon
        '
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShainColon.Appearance = Appearance3
        Me.lblShainColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainColon.Location = New System.Drawing.Point(116, 32)
        Me.lblShainColon.Name = "lblShainColon"
        Me.lblShainColon.Size = New System.Drawing.Size(28, 23)
        Me.lblShainColon.TabIndex = 0
        Me.lblShainColon.Text = "："
        '
        'txtShainShikyubiDay
        '
        Me.txtShainShikyubiDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShainShikyubiDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShainShikyubiDay.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtShainShikyubiDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.txtShainShikyubiDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShainShikyubiDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainShikyubiDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainShikyubiDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShainShikyubiDay.Location = New System.Drawing.Point(197, 65)
        Me.txtShainShikyubiDay.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShainShikyubiDay.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShainShikyubiDay.Name = "txtShainShikyubiDay"
        Me.txtShainShikyubiDay.ReadOnly = True
        Me.txtShainShikyubiDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.txtShainShikyubiDay.Size = New System.Drawing.Size(32, 20)
        Me.txtShainShikyubiDay.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.ButtonPosition.Right, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainShikyubiDay.TabIndex = 6
        Me.txtShainShikyubiDay.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShainShikyubiDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShainShikyubiDay.Value = Nothing
        '
        'lblShainShikyubiTitle
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblShainShikyubiTitle.Appearance = Appearance4
        Me.lblShainShikyubiTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainShikyubiTitle.JustifyFull = True
        Me.lblShainShikyubiTitle.Location = New System.Drawing.Point(30, 64)
        Me.lblShainShikyubiTitle.Name = "lblShainShikyubiTitle"
        Me.lblShainShikyubiTitle.Size = New System.Drawing.Size(90, 23)
        Me.lblShainShikyubiTitle.TabIndex = 0
        Me.lblShainShikyubiTitle.Text = "個別支給日"
        '
        'lblShainShikyubiMonth
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblShainShikyubiMonth.Appearance = Appearance5
        Me.lblShainShikyubiMonth.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShainShikyubiMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainShikyubiMonth.JustifyFull = True
        Me.lblShainShikyubiMonth.Location = New System.Drawing.Point(181, 64)
        Me.lblShainShikyubiMonth.Name = "lblShainShikyubiMonth"
        Me.lblShainShikyubiMonth.Size = New System.Drawing.Size(16, 24)
        Me.lblShainShikyubiMonth.TabIndex = 0
        Me.lblShainShikyubiMonth.Text = "月"
        '
        'lblShainShikyubiColon
        '
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblShainShikyubiColon.Appearance = Appearance9
        Me.lblShainShikyubiColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainShikyubiColon.Location = New System.Drawing.Point(116, 64)
        Me.lblShainShikyubiColon.Name = "lblShainShikyubiColon"
        Me.lblShainShikyubiColon.Size = New System.Drawing.Size(28, 23)
        Me.lblShainShikyubiColon.TabIndex = 0
        Me.lblShainShikyubiColon.Text = "："
        '
        'lblShainName
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance6
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(211, 31)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(266, 24)
        Me.lblShainName.TabIndex = 0
        '
        'txtShainShikyubiMonth
        '
        Me.txtShainShikyubiMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShainShikyubiMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShainShikyubiMonth.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtShainShikyubiMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.txtShainShikyubiMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShainShikyubiMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainShikyubiMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShainShikyubiMonth.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShainShikyubiMonth.Location = New System.Drawing.Point(149, 65)
        Me.txtShainShikyubiMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShainShikyubiMonth.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShainShikyubiMonth.Name = "txtShainShikyubiMonth"
        Me.txtShainShikyubiMonth.ReadOnly = True
        Me.txtShainShikyubiMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.txtShainShikyubiMonth.Size = New System.Drawing.Size(32, 20)
        Me.txtShainShikyubiMonth.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.ButtonPosition.Right, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShainShikyubiMonth.TabIndex = 5
        Me.txtShainShikyubiMonth.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtShainShikyubiMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShainShikyubiMonth.Value = Nothing
        '
        'btnShainShikyubiCalendar
        '
        Me.btnShainShikyubiCalendar.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.btnShainShikyubiCalendar.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnShainShikyubiCalendar.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnShainShikyubiCalendar.DropDownCalendar.Size = New System.Drawing.Size(158, 165)
        Me.btnShainShikyubiCalendar.DropDownCalendar.UseHeaderFormat = True
        Me.btnShainShikyubiCalendar.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnShainShikyubiCalendar.Location = New System.Drawing.Point(249, 65)
        Me.btnShainShikyubiCalendar.Name = "btnShainShikyubiCalendar"
        Me.btnShainShikyubiCalendar.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.btnShainShikyubiCalendar.Size = New System.Drawing.Size(19, 20)
        Me.btnShainShikyubiCalendar.TabIndex = 0
        Me.btnShainShikyubiCalendar.TabStop = False
        Me.btnShainShikyubiCalendar.Value = Nothing
        '
        'btnCancel
        '
        Me.btnCancel.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnCancel.ExecuteEnterClick = False
        Me.btnCancel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(398, 296)
        Me.btnCancel.MoveShiftEnter = True
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboShikyuKbn
        '
        Me.cboShikyuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.cboShikyuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyuKbn.Location = New System.Drawing.Point(156, 72)
        Me.cboShikyuKbn.Name = "cboShikyuKbn"
        Me.cboShikyuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.cboShikyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboShikyuKbn.TabIndex = 1
        Me.cboShikyuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShikyuKbn.Value = ""
        '
        'btnShikyubiCalendar
        '
        Me.btnShikyubiCalendar.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.btnShikyubiCalendar.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnShikyubiCalendar.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnShikyubiCalendar.DropDownCalendar.Size = New System.Drawing.Size(158, 165)
        Me.btnShikyubiCalendar.DropDownCalendar.UseHeaderFormat = True
        Me.btnShikyubiCalendar.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnShikyubiCalendar.Location = New System.Drawing.Point(256, 106)
        Me.btnShikyubiCalendar.Name = "btnShikyubiCalendar"
        Me.btnShikyubiCalendar.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.btnShikyubiCalendar.Size = New System.Drawing.Size(19, 20)
        Me.btnShikyubiCalendar.TabIndex = 0
        Me.btnShikyubiCalendar.TabStop = False
        Me.btnShikyubiCalendar.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        '
        'lblShikyubiMonth
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblShikyubiMonth.Appearance = Appearance10
        Me.lblShikyubiMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubiMonth.JustifyFull = True
        Me.lblShikyubiMonth.Location = New System.Drawing.Point(188, 106)
        Me.lblShikyubiMonth.Name = "lblShikyubiMonth"
        Me.lblShikyubiMonth.Size = New System.Drawing.Size(16, 20)
        Me.lblShikyubiMonth.TabIndex = 0
        Me.lblShikyubiMonth.Text = "月"
        '
        'lblShikyubiDay
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblShikyubiDay.Appearance = Appearance11
        Me.lblShikyubiDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubiDay.JustifyFull = True
        Me.lblShikyubiDay.Location = New System.Drawing.Point(236, 106)
        Me.lblShikyubiDay.Name = "lblShikyubiDay"
        Me.lblShikyubiDay.Size = New System.Drawing.Size(16, 20)
        Me.lblShikyubiDay.TabIndex = 0
        Me.lblShikyubiDay.Text = "日"
        '
        'txtShikyubiDay
        '
        Me.txtShikyubiDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtShikyubiDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.txtShikyubiDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShikyubiDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShikyubiDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtShikyubiDay.Location = New System.Drawing.Point(204, 106)
        Me.txtShikyubiDay.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay.Name = "txtShikyubiDay"
        Me.txtShikyubiDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.txtShikyubiDay.Size = New System.Drawing.Size(32, 20)
        Me.txtShikyubiDay.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.ButtonPosition.Right, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay.TabIndex = 3
        Me.txtShikyubiDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay.Value = Nothing
        '
        'txtShikyubiMonth
        '
        Me.txtShikyubiMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth.ClearAction = GrapeCity.Win.Input.ClearAction.ClearText
        Me.txtShikyubiMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.[None]
        Me.txtShikyubiMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtShikyubiMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShikyubiMonth.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth.Location = New System.Drawing.Point(156, 106)
        Me.txtShikyubiMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth.Name = "txtShikyubiMonth"
        Me.txtShikyubiMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.ClearText, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePrevControl})
        Me.txtShikyubiMonth.Size = New System.Drawing.Size(32, 20)
        Me.txtShikyubiMonth.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.ButtonPosition.Right, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth.TabIndex = 2
        Me.txtShikyubiMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth.Value = Nothing
        '
        'lblShikyuTsuki
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShikyuTsuki.Appearance = Appearance12
        Me.lblShikyuTsuki.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsuki.Location = New System.Drawing.Point(156, 42)
        Me.lblShikyuTsuki.Name = "lblShikyuTsuki"
        Me.lblShikyuTsuki.Size = New System.Drawing.Size(67, 20)
        Me.lblShikyuTsuki.TabIndex = 0
        '
        'lblShikyubiColon
        '
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShikyubiColon.Appearance = Appearance13
        Me.lblShikyubiColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiColon.Location = New System.Drawing.Point(123, 105)
        Me.lblShikyubiColon.Name = "lblShikyubiColon"
        Me.lblShikyubiColon.Size = New System.Drawing.Size(28, 23)
        Me.lblShikyubiColon.TabIndex = 0
        Me.lblShikyubiColon.Text = "："
        '
        'lblShikyuTsukiColon
        '
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblShikyuTsukiColon.Appearance = Appearance14
        Me.lblShikyuTsukiColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsukiColon.Location = New System.Drawing.Point(123, 41)
        Me.lblShikyuTsukiColon.Name = "lblShikyuTsukiColon"
        Me.lblShikyuTsukiColon.Size = New System.Drawing.Size(28, 23)
        Me.lblShikyuTsukiColon.TabIndex = 0
        Me.lblShikyuTsukiColon.Text = "："
        '
        'lblShikyuKbnTitleColon
        '
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblShikyuKbnTitleColon.Appearance = Appearance8
        Me.lblShikyuKbnTitleColon.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuKbnTitleColon.Location = New System.Drawing.Point(123, 73)
        Me.lblShikyuKbnTitleColon.Name = "lblShikyuKbnTitleColon"
        Me.lblShikyuKbnTitleColon.Size = New System.Drawing.Size(28, 23)
        Me.lblShikyuKbnTitleColon.TabIndex = 0
        Me.lblShikyuKbnTitleColon.Text = "："
        '
        'lblShikyubiTitle
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblShikyubiTitle.Appearance = Appearance15
        Me.lblShikyubiTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiTitle.JustifyFull = True
        Me.lblShikyubiTitle.Location = New System.Drawing.Point(37, 105)
        Me.lblShikyubiTitle.Name = "lblShikyubiTitle"
        Me.lblShikyubiTitle.Size = New System.Drawing.Size(90, 23)
        Me.lblShikyubiTitle.TabIndex = 0
        Me.lblShikyubiTitle.Text = "会社支給日"
        '
        'lblShikyuKbnTitle
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblShikyuKbnTitle.Appearance = Appearance16
        Me.lblShikyuKbnTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuKbnTitle.JustifyFull = True
        Me.lblShikyuKbnTitle.Location = New System.Drawing.Point(37, 73)
        Me.lblShikyuKbnTitle.Name = "lblShikyuKbnTitle"
        Me.lblShikyuKbnTitle.Size = New System.Drawing.Size(90, 23)
        Me.lblShikyuKbnTitle.TabIndex = 0
        Me.lblShikyuKbnTitle.Text = "支給区分"
        '
        'lblShikyuTsukiTitle
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblShikyuTsukiTitle.Appearance = Appearance7
        Me.lblShikyuTsukiTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyuTsukiTitle.JustifyFull = True
        Me.lblShikyuTsukiTitle.Location = New System.Drawing.Point(37, 41)
        Me.lblShikyuTsukiTitle.Name = "lblShikyuTsukiTitle"
        Me.lblShikyuTsukiTitle.Size = New System.Drawing.Size(90, 23)
        Me.lblShikyuTsukiTitle.TabIndex = 0
        Me.lblShikyuTsukiTitle.Text = "給与支給月"
        '
        'lblKaishaInfo
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKaishaInfo.Appearance = Appearance18
        Me.lblKaishaInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaishaInfo.Location = New System.Drawing.Point(27, 12)
        Me.lblKaishaInfo.Name = "lblKaishaInfo"
        Me.lblKaishaInfo.Size = New System.Drawing.Size(100, 20)
        Me.lblKaishaInfo.TabIndex = 0
        Me.lblKaishaInfo.Text = "会社情報"
        '
        'lblKyuyoWarning
        '
        Appearance19.ForeColor = System.Drawing.Color.Red
        Me.lblKyuyoWarning.Appearance = Appearance19
        Me.lblKyuyoWarning.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuyoWarning.Location = New System.Drawing.Point(20, 157)
        Me.lblKyuyoWarning.Name = "lblKyuyoWarning"
        Me.lblKyuyoWarning.Size = New System.Drawing.Size(420, 122)
        Me.lblKyuyoWarning.TabIndex = 8
        Me.lblKyuyoWarning.Text = "すでに登録している明細の支給日を変更したい場合で、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【給与明細一括入力画面】で勤怠情報や金額を入力" & _
            "中の場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "｢会社支給日｣を変更する前に、①～③を" & _
            "おこない入力中のデータを登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　①［キャンセル］を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　②【給与明細一括入力" & _
            "画面】で［確認］を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　③メニューから再度、『給与明細一括入力』を選択します。"
        Me.lblKyuyoWarning.Visible = False
        '
        'lblShoyoWarning
        '
        Appearance20.ForeColor = System.Drawing.Color.Red
        Me.lblShoyoWarning.Appearance = Appearance20
        Me.lblShoyoWarning.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoWarning.Location = New System.Drawing.Point(20, 157)
        Me.lblShoyoWarning.Name = "lblShoyoWarning"
        Me.lblShoyoWarning.Size = New System.Drawing.Size(420, 122)
        Me.lblShoyoWarning.TabIndex = 9
        Me.lblShoyoWarning.Text = "すでに登録している明細の支給日を変更したい場合で、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "【賞与明細一括入力画面】で勤怠情報や金額を入力中の" & _
            "場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "｢会社支給日｣を変更する前に、①～③をおこな" & _
            "い入力中のデータを登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　①［キャンセル］を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　②【賞与" & _
            "明細一括入力画面】で［確認］を選択します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　③メニューから再度、『賞与明細一括入力』を選択します。"
        Me.lblShoyoWarning.Visible = False
        '
        'lblAmanoWarning
        '
        Appearance21.ForeColor = System.Drawing.Color.Red
        Me.lblAmanoWarning.Appearance = Appearance21
        Me.lblAmanoWarning.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblAmanoWarning.Location = New System.Drawing.Point(20, 157)
        Me.lblAmanoWarning.Name = "lblAmanoWarning"
        Me.lblAmanoWarning.Size = New System.Drawing.Size(490, 133)
        Me.lblAmanoWarning.TabIndex = 10
        Me.lblAmanoWarning.Text = resources.GetString("lblAmanoWarning.Text")
        Me.lblAmanoWarning.Visible = False
        '
        'lblChangeCheck
        '
        Me.lblChangeCheck.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblChangeCheck.Location = New System.Drawing.Point(20, 302)
        Me.lblChangeCheck.Name = "lblChangeCheck"
        Me.lblChangeCheck.Size = New System.Drawing.Size(240, 26)
        Me.lblChangeCheck.TabIndex = 11
        Me.lblChangeCheck.Text = "入力した｢支給日｣に変更しますか？"
        '
        'btnOK
        '
        Me.btnOK.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnOK.ExecuteEnterClick = False
        Me.btnOK.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(297, 296)
        Me.btnOK.MoveShiftEnter = True
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(88, 32)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmNkyShikyubiInput
        '
        Me.ClientSize = New System.Drawing.Size(522, 346)
        Me.Controls.Add(Me.lblAmanoWarning)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblChangeCheck)
        Me.Controls.Add(Me.pnlShainInfo)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cboShikyuKbn)
        Me.Controls.Add(Me.btnShikyubiCalendar)
        Me.Controls.Add(Me.lblShikyubiMonth)
        Me.Controls.Add(Me.lblShikyubiDay)
        Me.Controls.Add(Me.txtShikyubiDay)
        Me.Controls.Add(Me.txtShikyubiMonth)
        Me.Controls.Add(Me.lblShikyuTsuki)
        Me.Controls.Add(Me.lblShikyubiColon)
        Me.Controls.Add(Me.lblShikyuTsukiColon)
        Me.Controls.Add(Me.lblShikyuKbnTitleColon)
        Me.Controls.Add(Me.lblShikyubiTitle)
        Me.Controls.Add(Me.lblShikyuKbnTitle)
        Me.Controls.Add(Me.lblShikyuTsukiTitle)
        Me.Controls.Add(Me.lblKaishaInfo)
        Me.Controls.Add(Me.lblShoyoWarning)
        Me.Controls.Add(Me.lblKyuyoWarning)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyShikyubiInput"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "支給日変更"
        Me.pnlShainInfo.ResumeLayout(False)
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainShikyubiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainShikyubiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShainShikyubiCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnShikyubiCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyubiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlShainInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents txtShainCode As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShainShikyubiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShainShikyubiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShainShikyubiTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainShikyubiMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainShikyubiColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShainShikyubiMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents btnShainShikyubiCalendar As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    Friend WithEvents btnCancel As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
    Friend WithEvents cboShikyuKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents btnShikyubiCalendar As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
    Friend WithEvents lblShikyubiMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyubiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtShikyubiMonth As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblShikyuTsuki As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyubiColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuTsukiColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuKbnTitleColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyubiTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuKbnTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuTsukiTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKaishaInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoWarning As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoWarning As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblAmanoWarning As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblChangeCheck As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents btnOK As Jalnorex.Ixvorio.Framework.UI.JalnorexButton
End Class

Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.MultiRow

Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

#Region "フォームコントロール'InitializeComponent'処理"

    '''-------------------------------------------------------------------------
    ''' <summary>
    '''     フォームコントロールの初期設定を行います。 </summary>
    '''-------------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtShikyubiDay7.MinValue = 1
        Me.txtShikyubiDay7.Name = "txtShikyubiDay7"
        Me.txtShikyubiDay7.ReadOnly = True
        Me.txtShikyubiDay7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiDay7.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay7.TabIndex = 20
        Me.txtShikyubiDay7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiDay7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay7.Value = Nothing
        '
        'lblMonth7
        '
        Appearance163.TextVAlignAsString = "Middle"
        Me.lblMonth7.Appearance = Appearance163
        Me.lblMonth7.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth7.JustifyFull = True
        Me.lblMonth7.Location = New System.Drawing.Point(104, 224)
        Me.lblMonth7.Name = "lblMonth7"
        Me.lblMonth7.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth7.TabIndex = 1762
        Me.lblMonth7.Text = "月"
        '
        'txtShikyubiMonth7
        '
        Me.txtShikyubiMonth7.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth7.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth7.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiMonth7.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth7.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth7.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth7.Location = New System.Drawing.Point(80, 224)
        Me.txtShikyubiMonth7.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth7.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth7.Name = "txtShikyubiMonth7"
        Me.txtShikyubiMonth7.ReadOnly = True
        Me.txtShikyubiMonth7.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiMonth7.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth7.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth7.TabIndex = 19
        Me.txtShikyubiMonth7.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiMonth7.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth7.Value = Nothing
        '
        'lblShikyubi7
        '
        Appearance167.TextHAlignAsString = "Right"
        Appearance167.TextVAlignAsString = "Middle"
        Me.lblShikyubi7.Appearance = Appearance167
        Me.lblShikyubi7.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi7.Location = New System.Drawing.Point(24, 224)
        Me.lblShikyubi7.Name = "lblShikyubi7"
        Me.lblShikyubi7.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi7.TabIndex = 1760
        Me.lblShikyubi7.Text = "XX月分"
        '
        'lblDay6
        '
        Appearance164.TextVAlignAsString = "Middle"
        Me.lblDay6.Appearance = Appearance164
        Me.lblDay6.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay6.JustifyFull = True
        Me.lblDay6.Location = New System.Drawing.Point(144, 192)
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Size = New System.Drawing.Size(16, 24)
        Me.lblDay6.TabIndex = 1759
        Me.lblDay6.Text = "日"
        '
        'txtShikyubiDay6
        '
        Me.txtShikyubiDay6.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay6.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiDay6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay6.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay6.Location = New System.Drawing.Point(120, 192)
        Me.txtShikyubiDay6.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay6.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay6.Name = "txtShikyubiDay6"
        Me.txtShikyubiDay6.ReadOnly = True
        Me.txtShikyubiDay6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiDay6.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay6.TabIndex = 17
        Me.txtShikyubiDay6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiDay6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay6.Value = Nothing
        '
        'lblMonth6
        '
        Appearance170.TextVAlignAsString = "Middle"
        Me.lblMonth6.Appearance = Appearance170
        Me.lblMonth6.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth6.JustifyFull = True
        Me.lblMonth6.Location = New System.Drawing.Point(104, 192)
        Me.lblMonth6.Name = "lblMonth6"
        Me.lblMonth6.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth6.TabIndex = 1757
        Me.lblMonth6.Text = "月"
        '
        'txtShikyubiMonth6
        '
        Me.txtShikyubiMonth6.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth6.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth6.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiMonth6.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth6.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth6.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth6.Location = New System.Drawing.Point(80, 192)
        Me.txtShikyubiMonth6.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth6.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth6.Name = "txtShikyubiMonth6"
        Me.txtShikyubiMonth6.ReadOnly = True
        Me.txtShikyubiMonth6.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiMonth6.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth6.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth6.TabIndex = 16
        Me.txtShikyubiMonth6.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiMonth6.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth6.Value = Nothing
        '
        'lblShikyubi6
        '
        Appearance172.TextHAlignAsString = "Right"
        Appearance172.TextVAlignAsString = "Middle"
        Me.lblShikyubi6.Appearance = Appearance172
        Me.lblShikyubi6.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi6.Location = New System.Drawing.Point(24, 192)
        Me.lblShikyubi6.Name = "lblShikyubi6"
        Me.lblShikyubi6.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi6.TabIndex = 1755
        Me.lblShikyubi6.Text = "XX月分"
        '
        'lblDay5
        '
        Appearance179.TextVAlignAsString = "Middle"
        Me.lblDay5.Appearance = Appearance179
        Me.lblDay5.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay5.JustifyFull = True
        Me.lblDay5.Location = New System.Drawing.Point(144, 160)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(16, 24)
        Me.lblDay5.TabIndex = 1754
        Me.lblDay5.Text = "日"
        '
        'txtShikyubiDay5
        '
        Me.txtShikyubiDay5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay5.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiDay5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay5.Location = New System.Drawing.Point(120, 160)
        Me.txtShikyubiDay5.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay5.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay5.Name = "txtShikyubiDay5"
        Me.txtShikyubiDay5.ReadOnly = True
        Me.txtShikyubiDay5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiDay5.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay5.TabIndex = 14
        Me.txtShikyubiDay5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiDay5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay5.Value = Nothing
        '
        'lblMonth5
        '
        Appearance175.TextVAlignAsString = "Middle"
        Me.lblMonth5.Appearance = Appearance175
        Me.lblMonth5.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth5.JustifyFull = True
        Me.lblMonth5.Location = New System.Drawing.Point(104, 160)
        Me.lblMonth5.Name = "lblMonth5"
        Me.lblMonth5.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth5.TabIndex = 1752
        Me.lblMonth5.Text = "月"
        '
        'txtShikyubiMonth5
        '
        Me.txtShikyubiMonth5.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth5.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiMonth5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth5.Location = New System.Drawing.Point(80, 160)
        Me.txtShikyubiMonth5.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth5.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth5.Name = "txtShikyubiMonth5"
        Me.txtShikyubiMonth5.ReadOnly = True
        Me.txtShikyubiMonth5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiMonth5.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth5.TabIndex = 13
        Me.txtShikyubiMonth5.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiMonth5.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth5.Value = Nothing
        '
        'lblShikyubi5
        '
        Appearance177.TextHAlignAsString = "Right"
        Appearance177.TextVAlignAsString = "Middle"
        Me.lblShikyubi5.Appearance = Appearance177
        Me.lblShikyubi5.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi5.Location = New System.Drawing.Point(24, 160)
        Me.lblShikyubi5.Name = "lblShikyubi5"
        Me.lblShikyubi5.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi5.TabIndex = 1750
        Me.lblShikyubi5.Text = "XX月分"
        '
        'lblDay4
        '
        Appearance171.TextVAlignAsString = "Middle"
        Me.lblDay4.Appearance = Appearance171
        Me.lblDay4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay4.JustifyFull = True
        Me.lblDay4.Location = New System.Drawing.Point(144, 128)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(16, 24)
        Me.lblDay4.TabIndex = 1749
        Me.lblDay4.Text = "日"
        '
        'txtShikyubiDay4
        '
        Me.txtShikyubiDay4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay4.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiDay4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay4.Location = New System.Drawing.Point(120, 128)
        Me.txtShikyubiDay4.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay4.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay4.Name = "txtShikyubiDay4"
        Me.txtShikyubiDay4.ReadOnly = True
        Me.txtShikyubiDay4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiDay4.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay4.TabIndex = 11
        Me.txtShikyubiDay4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiDay4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay4.Value = Nothing
        '
        'lblMonth4
        '
        Appearance174.TextVAlignAsString = "Middle"
        Me.lblMonth4.Appearance = Appearance174
        Me.lblMonth4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth4.JustifyFull = True
        Me.lblMonth4.Location = New System.Drawing.Point(104, 128)
        Me.lblMonth4.Name = "lblMonth4"
        Me.lblMonth4.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth4.TabIndex = 1747
        Me.lblMonth4.Text = "月"
        '
        'txtShikyubiMonth4
        '
        Me.txtShikyubiMonth4.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth4.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiMonth4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth4.Location = New System.Drawing.Point(80, 128)
        Me.txtShikyubiMonth4.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth4.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth4.Name = "txtShikyubiMonth4"
        Me.txtShikyubiMonth4.ReadOnly = True
        Me.txtShikyubiMonth4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiMonth4.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth4.TabIndex = 10
        Me.txtShikyubiMonth4.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiMonth4.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth4.Value = Nothing
        '
        'lblShikyubi4
        '
        Appearance168.TextHAlignAsString = "Right"
        Appearance168.TextVAlignAsString = "Middle"
        Me.lblShikyubi4.Appearance = Appearance168
        Me.lblShikyubi4.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi4.Location = New System.Drawing.Point(24, 128)
        Me.lblShikyubi4.Name = "lblShikyubi4"
        Me.lblShikyubi4.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi4.TabIndex = 1745
        Me.lblShikyubi4.Text = "XX月分"
        '
        'lblDay3
        '
        Appearance169.TextVAlignAsString = "Middle"
        Me.lblDay3.Appearance = Appearance169
        Me.lblDay3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay3.JustifyFull = True
        Me.lblDay3.Location = New System.Drawing.Point(144, 96)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(16, 24)
        Me.lblDay3.TabIndex = 1744
        Me.lblDay3.Text = "日"
        '
        'txtShikyubiDay3
        '
        Me.txtShikyubiDay3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay3.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiDay3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay3.Location = New System.Drawing.Point(120, 96)
        Me.txtShikyubiDay3.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShikyubiDay3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiDay3.Name = "txtShikyubiDay3"
        Me.txtShikyubiDay3.ReadOnly = True
        Me.txtShikyubiDay3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiDay3.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiDay3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay3.TabIndex = 8
        Me.txtShikyubiDay3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiDay3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiDay3.Value = Nothing
        '
        'lblMonth3
        '
        Appearance173.TextVAlignAsString = "Middle"
        Me.lblMonth3.Appearance = Appearance173
        Me.lblMonth3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblMonth3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth3.JustifyFull = True
        Me.lblMonth3.Location = New System.Drawing.Point(104, 96)
        Me.lblMonth3.Name = "lblMonth3"
        Me.lblMonth3.Size = New System.Drawing.Size(16, 24)
        Me.lblMonth3.TabIndex = 1742
        Me.lblMonth3.Text = "月"
        '
        'txtShikyubiMonth3
        '
        Me.txtShikyubiMonth3.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiMonth3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiMonth3.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiMonth3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiMonth3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiMonth3.Location = New System.Drawing.Point(80, 96)
        Me.txtShikyubiMonth3.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtShikyubiMonth3.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtShikyubiMonth3.Name = "txtShikyubiMonth3"
        Me.txtShikyubiMonth3.ReadOnly = True
        Me.txtShikyubiMonth3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.AllUnits, GrapeCity.Win.Input.KeyActions.MoveNextControl, GrapeCity.Win.Input.KeyActions.MovePreviousControl})
        Me.txtShikyubiMonth3.Size = New System.Drawing.Size(24, 20)
        Me.txtShikyubiMonth3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiMonth3.TabIndex = 7
        Me.txtShikyubiMonth3.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
        Me.txtShikyubiMonth3.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShikyubiMonth3.Value = Nothing
        '
        'lblShikyubi3
        '
        Appearance165.TextHAlignAsString = "Right"
        Appearance165.TextVAlignAsString = "Middle"
        Me.lblShikyubi3.Appearance = Appearance165
        Me.lblShikyubi3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblShikyubi3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyubi3.Location = New System.Drawing.Point(24, 96)
        Me.lblShikyubi3.Name = "lblShikyubi3"
        Me.lblShikyubi3.Size = New System.Drawing.Size(48, 24)
        Me.lblShikyubi3.TabIndex = 1740
        Me.lblShikyubi3.Text = "XX月分"
        '
        'lblDay2
        '
        Appearance176.TextVAlignAsString = "Middle"
        Me.lblDay2.Appearance = Appearance176
        Me.lblDay2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblDay2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay2.JustifyFull = True
        Me.lblDay2.Location = New System.Drawing.Point(144, 64)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(16, 24)
        Me.lblDay2.TabIndex = 1739
        Me.lblDay2.Text = "日"
        '
        'txtShikyubiDay2
        '
        Me.txtShikyubiDay2.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShikyubiDay2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyubiDay2.ClearAction = GrapeCity.Win.Input.ClearAction.Undo
        Me.txtShikyubiDay2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyubiDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShikyubiDay2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtShikyubiDay2.Location = New System.Drawing.Point(120, 64)
    End Sub

#End Region

End Class

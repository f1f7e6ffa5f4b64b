Imports GrapeCity.Win.Input
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Partial Class frmNkyRodoHoken
    Inherits frmNkyBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbGaisanRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen3 As Framework.UI.JalnorexLabel
    Friend WithEvents txtGaisanKoyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGaisanRosai As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblGaisanKoyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblGaisanRosai As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKakuteiRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtKakuteiKoyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKakuteiRosai As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKakuteiKoyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblKakuteiRosai As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKaishaInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShinkokuHokenRyoTanni As Framework.UI.JalnorexLabel
    Friend WithEvents txtShinkokuHokenRyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblShinkokuHokenRyo As Framework.UI.JalnorexLabel
    Friend WithEvents gpbIppanRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen5 As Framework.UI.JalnorexLabel
    Friend WithEvents txtIppanRitsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblIppanRitsu As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyRodoHoken))
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance9 = New Infragistics.Win.Appearance()
        Appearance10 = New Infragistics.Win.Appearance()
        Appearance11 = New Infragistics.Win.Appearance()
        Appearance12 = New Infragistics.Win.Appearance()
        Appearance13 = New Infragistics.Win.Appearance()
        Appearance14 = New Infragistics.Win.Appearance()
        Appearance15 = New Infragistics.Win.Appearance()
        Appearance16 = New Infragistics.Win.Appearance()
        Me.gpbGaisanRitsu = New Framework.UI.JalnorexGroupBox()
        Me.lblSen4 = New Framework.UI.JalnorexLabel()
        Me.lblSen3 = New Framework.UI.JalnorexLabel()
        Me.txtGaisanKoyo = New Framework.UI.JalnorexNumericEditor()
        Me.txtGaisanRosai = New Framework.UI.JalnorexNumericEditor()
        Me.lblGaisanKoyo = New Framework.UI.JalnorexLabel()
        Me.lblGaisanRosai = New Framework.UI.JalnorexLabel()
        Me.gpbKakuteiRitsu = New Framework.UI.JalnorexGroupBox()
        Me.lblSen2 = New Framework.UI.JalnorexLabel()
        Me.lblSen1 = New Framework.UI.JalnorexLabel()
        Me.txtKakuteiKoyo = New Framework.UI.JalnorexNumericEditor()
        Me.txtKakuteiRosai = New Framework.UI.JalnorexNumericEditor()
        Me.lblKakuteiKoyo = New Framework.UI.JalnorexLabel()
        Me.lblKakuteiRosai = New Framework.UI.JalnorexLabel()
        Me.gpbKaishaInfo = New Framework.UI.JalnorexGroupBox()
        Me.lblShinkokuHokenRyoTanni = New Framework.UI.JalnorexLabel()
        Me.txtShinkokuHokenRyo = New Framework.UI.JalnorexNumericEditor()
        Me.lblShinkokuHokenRyo = New Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.gpbIppanRitsu = New Framework.UI.JalnorexGroupBox()
        Me.lblSen5 = New Framework.UI.JalnorexLabel()
        Me.txtIppanRitsu = New Framework.UI.JalnorexNumericEditor()
        Me.lblIppanRitsu = New Framework.UI.JalnorexLabel()
        CType(Me.gpbGaisanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGaisanRitsu.SuspendLayout()
        CType(Me.txtGaisanKoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGaisanRosai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKakuteiRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKakuteiRitsu.SuspendLayout()
        CType(Me.txtKakuteiKoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKakuteiRosai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKaishaInfo.SuspendLayout()
        CType(Me.txtShinkokuHokenRyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbIppanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbIppanRitsu.SuspendLayout()
        CType(Me.txtIppanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uclBaseFunction
        '
        Me.uclBaseFunction.F10KeyText = ""
        Me.uclBaseFunction.F2KeyText = "前へ"
        Me.uclBaseFunction.F9KeyText = "出力指示"
        Me.uclBaseFunction.SF12KeyText = "全終了"
        '
        'btnAffirmation
        '
        Me.btnAffirmation.AcceptsFocus = False
        Me.btnAffirmation.AutoRepeat = True
        Me.btnAffirmation.Visible = False
        '
        'uclBaseHeader
        '
        Me.uclBaseHeader.IsDisplayBtnTodokede = True
        '
        'gpbGaisanRitsu
        '
        Me.gpbGaisanRitsu.Controls.Add(Me.lblSen4)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblSen3)
        Me.gpbGaisanRitsu.Controls.Add(Me.txtGaisanKoyo)
        Me.gpbGaisanRitsu.Controls.Add(Me.txtGaisanRosai)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblGaisanKoyo)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblGaisanRosai)
        Me.gpbGaisanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbGaisanRitsu.HeaderAppearance = Appearance1
        Me.gpbGaisanRitsu.Location = New System.Drawing.Point(16, 252)
        Me.gpbGaisanRitsu.Name = "gpbGaisanRitsu"
        Me.gpbGaisanRitsu.Size = New System.Drawing.Size(472, 104)
        Me.gpbGaisanRitsu.TabIndex = 6
        Me.gpbGaisanRitsu.Text = "概算保険料率"
        '
        'lblSen4
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSen4.Appearance = Appearance2
        Me.lblSen4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen4.Location = New System.Drawing.Point(272, 64)
        Me.lblSen4.Name = "lblSen4"
        Me.lblSen4.Size = New System.Drawing.Size(40, 24)
        Me.lblSen4.TabIndex = 0
        Me.lblSen4.Text = "/1000"
        '
        'lblSen3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSen3.Appearance = Appearance3
        Me.lblSen3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen3.Location = New System.Drawing.Point(272, 32)
        Me.lblSen3.Name = "lblSen3"
        Me.lblSen3.Size = New System.Drawing.Size(40, 24)
        Me.lblSen3.TabIndex = 0
        Me.lblSen3.Text = "/1000"
        '
        'txtGaisanKoyo
        '
        Me.txtGaisanKoyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanKoyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtGaisanKoyo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtGaisanKoyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanKoyo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanKoyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaisanKoyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanKoyo.Location = New System.Drawing.Point(192, 64)
        Me.txtGaisanKoyo.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtGaisanKoyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanKoyo.Name = "txtGaisanKoyo"
        Me.txtGaisanKoyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtGaisanKoyo.Size = New System.Drawing.Size(72, 24)
        Me.txtGaisanKoyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanKoyo.TabIndex = 8
        Me.txtGaisanKoyo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtGaisanKoyo.Value = Nothing
        '
        'txtGaisanRosai
        '
        Me.txtGaisanRosai.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanRosai.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtGaisanRosai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtGaisanRosai.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanRosai.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanRosai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaisanRosai.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanRosai.Location = New System.Drawing.Point(192, 32)
        Me.txtGaisanRosai.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtGaisanRosai.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanRosai.Name = "txtGaisanRosai"
        Me.txtGaisanRosai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtGaisanRosai.Size = New System.Drawing.Size(72, 24)
        Me.txtGaisanRosai.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanRosai.TabIndex = 7
        Me.txtGaisanRosai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtGaisanRosai.Value = Nothing
        '
        'lblGaisanKoyo
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGaisanKoyo.Appearance = Appearance4
        Me.lblGaisanKoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaisanKoyo.JustifyFull = True
        Me.lblGaisanKoyo.Location = New System.Drawing.Point(16, 64)
        Me.lblGaisanKoyo.Name = "lblGaisanKoyo"
        Me.lblGaisanKoyo.Size = New System.Drawing.Size(168, 24)
        Me.lblGaisanKoyo.TabIndex = 0
        Me.lblGaisanKoyo.Text = "雇用保険料率："
        '
        'lblGaisanRosai
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblGaisanRosai.Appearance = Appearance5
        Me.lblGaisanRosai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaisanRosai.JustifyFull = True
        Me.lblGaisanRosai.Location = New System.Drawing.Point(16, 32)
        Me.lblGaisanRosai.Name = "lblGaisanRosai"
        Me.lblGaisanRosai.Size = New System.Drawing.Size(168, 24)
        Me.lblGaisanRosai.TabIndex = 0
        Me.lblGaisanRosai.Text = "労災保険料率："
        '
        'gpbKakuteiRitsu
        '
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblSen2)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblSen1)
        Me.gpbKakuteiRitsu.Controls.Add(Me.txtKakuteiKoyo)
        Me.gpbKakuteiRitsu.Controls.Add(Me.txtKakuteiRosai)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblKakuteiKoyo)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblKakuteiRosai)
        Me.gpbKakuteiRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance6.ForeColor = System.Drawing.Color.Blue
        Me.gpbKakuteiRitsu.HeaderAppearance = Appearance6
        Me.gpbKakuteiRitsu.Location = New System.Drawing.Point(16, 140)
        Me.gpbKakuteiRitsu.Name = "gpbKakuteiRitsu"
        Me.gpbKakuteiRitsu.Size = New System.Drawing.Size(472, 104)
        Me.gpbKakuteiRitsu.TabIndex = 3
        Me.gpbKakuteiRitsu.Text = "確定保険料率"
        '
        'lblSen2
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblSen2.Appearance = Appearance7
        Me.lblSen2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen2.Location = New System.Drawing.Point(272, 64)
        Me.lblSen2.Name = "lblSen2"
        Me.lblSen2.Size = New System.Drawing.Size(40, 24)
        Me.lblSen2.TabIndex = 0
        Me.lblSen2.Text = "/1000"
        '
        'lblSen1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSen1.Appearance = Appearance8
        Me.lblSen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen1.Location = New System.Drawing.Point(272, 32)
        Me.lblSen1.Name = "lblSen1"
        Me.lblSen1.Size = New System.Drawing.Size(40, 24)
        Me.lblSen1.TabIndex = 0
        Me.lblSen1.Text = "/1000"
        '
        'txtKakuteiKoyo
        '
        Me.txtKakuteiKoyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiKoyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKakuteiKoyo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKakuteiKoyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiKoyo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiKoyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuteiKoyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiKoyo.Location = New System.Drawing.Point(192, 64)
        Me.txtKakuteiKoyo.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKakuteiKoyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiKoyo.Name = "txtKakuteiKoyo"
        Me.txtKakuteiKoyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKakuteiKoyo.Size = New System.Drawing.Size(72, 24)
        Me.txtKakuteiKoyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiKoyo.TabIndex = 5
        Me.txtKakuteiKoyo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKakuteiKoyo.Value = Nothing
        '
        'txtKakuteiRosai
        '
        Me.txtKakuteiRosai.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiRosai.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKakuteiRosai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKakuteiRosai.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiRosai.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiRosai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuteiRosai.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiRosai.Location = New System.Drawing.Point(192, 32)
        Me.txtKakuteiRosai.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKakuteiRosai.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiRosai.Name = "txtKakuteiRosai"
        Me.txtKakuteiRosai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKakuteiRosai.Size = New System.Drawing.Size(72, 24)
        Me.txtKakuteiRosai.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiRosai.TabIndex = 4
        Me.txtKakuteiRosai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKakuteiRosai.Value = Nothing
        '
        'lblKakuteiKoyo
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblKakuteiKoyo.Appearance = Appearance9
        Me.lblKakuteiKoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKakuteiKoyo.JustifyFull = True
        Me.lblKakuteiKoyo.Location = New System.Drawing.Point(8, 64)
        Me.lblKakuteiKoyo.Name = "lblKakuteiKoyo"
        Me.lblKakuteiKoyo.Size = New System.Drawing.Size(176, 24)
        Me.lblKakuteiKoyo.TabIndex = 0
        Me.lblKakuteiKoyo.Text = "雇用保険料率："
        '
        'lblKakuteiRosai
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKakuteiRosai.Appearance = Appearance10
        Me.lblKakuteiRosai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKakuteiRosai.JustifyFull = True
        Me.lblKakuteiRosai.Location = New System.Drawing.Point(8, 32)
        Me.lblKakuteiRosai.Name = "lblKakuteiRosai"
        Me.lblKakuteiRosai.Size = New System.Drawing.Size(176, 24)
        Me.lblKakuteiRosai.TabIndex = 0
        Me.lblKakuteiRosai.Text = "労災保険料率："
        '
        'gpbKaishaInfo
        '
        Me.gpbKaishaInfo.Controls.Add(Me.lblShinkokuHokenRyoTanni)
        Me.gpbKaishaInfo.Controls.Add(Me.txtShinkokuHokenRyo)
        Me.gpbKaishaInfo.Controls.Add(Me.lblShinkokuHokenRyo)
        Me.gpbKaishaInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbKaishaInfo.HeaderAppearance = Appearance11
        Me.gpbKaishaInfo.Location = New System.Drawing.Point(16, 72)
        Me.gpbKaishaInfo.Name = "gpbKaishaInfo"
        Me.gpbKaishaInfo.Size = New System.Drawing.Size(472, 60)
        Me.gpbKaishaInfo.TabIndex = 1
        Me.gpbKaishaInfo.Text = "会社情報"
        '
        'lblShinkokuHokenRyoTanni
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShinkokuHokenRyoTanni.Appearance = Appearance12
        Me.lblShinkokuHokenRyoTanni.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShinkokuHokenRyoTanni.Location = New System.Drawing.Point(304, 24)
        Me.lblShinkokuHokenRyoTanni.Name = "lblShinkokuHokenRyoTanni"
        Me.lblShinkokuHokenRyoTanni.Size = New System.Drawing.Size(16, 24)
        Me.lblShinkokuHokenRyoTanni.TabIndex = 0
        Me.lblShinkokuHokenRyoTanni.Text = "円"
        '
        'txtShinkokuHokenRyo
        '
        Me.txtShinkokuHokenRyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShinkokuHokenRyo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShinkokuHokenRyo.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShinkokuHokenRyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShinkokuHokenRyo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShinkokuHokenRyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShinkokuHokenRyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShinkokuHokenRyo.Location = New System.Drawing.Point(192, 24)
        Me.txtShinkokuHokenRyo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShinkokuHokenRyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShinkokuHokenRyo.Name = "txtShinkokuHokenRyo"
        Me.txtShinkokuHokenRyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShinkokuHokenRyo.Size = New System.Drawing.Size(104, 24)
        Me.txtShinkokuHokenRyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtShinkokuHokenRyo.TabIndex = 2
        Me.txtShinkokuHokenRyo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShinkokuHokenRyo.Value = Nothing
        '
        'lblShinkokuHokenRyo
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShinkokuHokenRyo.Appearance = Appearance13
        Me.lblShinkokuHokenRyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShinkokuHokenRyo.JustifyFull = True
        Me.lblShinkokuHokenRyo.Location = New System.Drawing.Point(8, 24)
        Me.lblShinkokuHokenRyo.Name = "lblShinkokuHokenRyo"
        Me.lblShinkokuHokenRyo.Size = New System.Drawing.Size(176, 24)
        Me.lblShinkokuHokenRyo.TabIndex = 0
        Me.lblShinkokuHokenRyo.Text = "申告済概算保険料："
        '
        'lblMainTitle
        '
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(16, 48)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(154, 20)
        Me.lblMainTitle.TabIndex = 0
        Me.lblMainTitle.Text = "労働保険算定表入力"
        '
        'gpbIppanRitsu
        '
        Me.gpbIppanRitsu.Controls.Add(Me.lblSen5)
        Me.gpbIppanRitsu.Controls.Add(Me.txtIppanRitsu)
        Me.gpbIppanRitsu.Controls.Add(Me.lblIppanRitsu)
        Me.gpbIppanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbIppanRitsu.HeaderAppearance = Appearance14
        Me.gpbIppanRitsu.Location = New System.Drawing.Point(16, 364)
        Me.gpbIppanRitsu.Name = "gpbIppanRitsu"
        Me.gpbIppanRitsu.Size = New System.Drawing.Size(472, 60)
        Me.gpbIppanRitsu.TabIndex = 9
        Me.gpbIppanRitsu.Text = "一般拠出金率"
        '
        'lblSen5
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblSen5.Appearance = Appearance15
        Me.lblSen5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen5.Location = New System.Drawing.Point(272, 24)
        Me.lblSen5.Name = "lblSen5"
        Me.lblSen5.Size = New System.Drawing.Size(40, 24)
        Me.lblSen5.TabIndex = 9
        Me.lblSen5.Text = "/1000"
        '
        'txtIppanRitsu
        '
        Me.txtIppanRitsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIppanRitsu.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtIppanRitsu.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtIppanRitsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIppanRitsu.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtIppanRitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtIppanRitsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIppanRitsu.Location = New System.Drawing.Point(192, 24)
        Me.txtIppanRitsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtIppanRitsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIppanRitsu.Name = "txtIppanRitsu"
        Me.txtIppanRitsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtIppanRitsu.Size = New System.Drawing.Size(72, 24)
        Me.txtIppanRitsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtIppanRitsu.TabIndex = 9
        Me.txtIppanRitsu.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtIppanRitsu.Value = Nothing
        '
        'lblIppanRitsu
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblIppanRitsu.Appearance = Appearance16
        Me.lblIppanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIppanRitsu.JustifyFull = True
        Me.lblIppanRitsu.Location = New System.Drawing.Point(16, 24)
        Me.lblIppanRitsu.Name = "lblIppanRitsu"
        Me.lblIppanRitsu.Size = New System.Drawing.Size(168, 24)
        Me.lblIppanRitsu.TabIndex = 10
        Me.lblIppanRitsu.Text = "一般拠出金率："
        '
        'frmNkyRodoHoken
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbIppanRitsu)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.gpbGaisanRitsu)
        Me.Controls.Add(Me.gpbKakuteiRitsu)
        Me.Controls.Add(Me.gpbKaishaInfo)
        Me.IsSetKoteiGuide = False
        Me.Name = "frmNkyRodoHoken"
        Me.Text = "労働保険算定表入力"
        Me.Controls.SetChildIndex(Me.lblKoteGuide, 0)
        Me.Controls.SetChildIndex(Me.staNky, 0)
        Me.Controls.SetChildIndex(Me.uclBaseFunction, 0)
        Me.Controls.SetChildIndex(Me.uclBaseHeader, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.gpbKaishaInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbKakuteiRitsu, 0)
        Me.Controls.SetChildIndex(Me.gpbGaisanRitsu, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbIppanRitsu, 0)
        CType(Me.gpbGaisanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGaisanRitsu.ResumeLayout(False)
        CType(Me.txtGaisanKoyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGaisanRosai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKakuteiRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKakuteiRitsu.ResumeLayout(False)
        CType(Me.txtKakuteiKoyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKakuteiRosai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKaishaInfo.ResumeLayout(False)
        CType(Me.txtShinkokuHokenRyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbIppanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbIppanRitsu.ResumeLayout(False)
        CType(Me.txtIppanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

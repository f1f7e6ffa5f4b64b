Partial Class frmNkyRodoHokenOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gpbKaishaInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblJigyoKubun As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKakuteiRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbGaisanRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblSen4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShinkokuHokenRyo As Framework.UI.JalnorexLabel
    Friend WithEvents txtJigyoKubun As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShinkokuHokenRyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKakuteiRosai As Framework.UI.JalnorexLabel
    Friend WithEvents lblKakuteiKoyo As Framework.UI.JalnorexLabel
    Friend WithEvents txtKakuteiGokei As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKakuteiKoyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKakuteiRosai As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblKakuteiGokei As Framework.UI.JalnorexLabel
    Friend WithEvents txtGaisanGokei As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGaisanKoyo As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGaisanRosai As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblGaisanGokei As Framework.UI.JalnorexLabel
    Friend WithEvents lblGaisanKoyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblGaisanRosai As Framework.UI.JalnorexLabel
    Friend WithEvents gpbIppanRitsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSen7 As Framework.UI.JalnorexLabel
    Friend WithEvents txtIppanRitsu As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblIppanRitsu As Framework.UI.JalnorexLabel
    Friend WithEvents lblShinkokuHokenRyoTanni As Framework.UI.JalnorexLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gpbKaishaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblShinkokuHokenRyoTanni = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtShinkokuHokenRyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtJigyoKubun = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
        Me.lblShinkokuHokenRyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJigyoKubun = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbKakuteiRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblSen3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblSen2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblSen1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKakuteiGokei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtKakuteiKoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtKakuteiRosai = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblKakuteiGokei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKakuteiKoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKakuteiRosai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbGaisanRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblSen6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblSen5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblSen4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtGaisanGokei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtGaisanKoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtGaisanRosai = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblGaisanGokei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblGaisanKoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblGaisanRosai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbIppanRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblSen7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtIppanRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblIppanRitsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKaishaInfo.SuspendLayout()
        CType(Me.txtShinkokuHokenRyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJigyoKubun, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKakuteiRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKakuteiRitsu.SuspendLayout()
        CType(Me.txtKakuteiGokei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKakuteiKoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKakuteiRosai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbGaisanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGaisanRitsu.SuspendLayout()
        CType(Me.txtGaisanGokei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGaisanKoyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGaisanRosai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbIppanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbIppanRitsu.SuspendLayout()
        CType(Me.txtIppanRitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(512, 144)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(512, 168)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        '
        'uclFunction
        '
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbKaishaInfo
        '
        Me.gpbKaishaInfo.Controls.Add(Me.lblShinkokuHokenRyoTanni)
        Me.gpbKaishaInfo.Controls.Add(Me.txtShinkokuHokenRyo)
        Me.gpbKaishaInfo.Controls.Add(Me.txtJigyoKubun)
        Me.gpbKaishaInfo.Controls.Add(Me.lblShinkokuHokenRyo)
        Me.gpbKaishaInfo.Controls.Add(Me.lblJigyoKubun)
        Me.gpbKaishaInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance71.ForeColor = System.Drawing.Color.Blue
        Me.gpbKaishaInfo.HeaderAppearance = Appearance71
        Me.gpbKaishaInfo.Location = New System.Drawing.Point(5, 200)
        Me.gpbKaishaInfo.Name = "gpbKaishaInfo"
        Me.gpbKaishaInfo.Size = New System.Drawing.Size(472, 92)
        Me.gpbKaishaInfo.TabIndex = 16
        Me.gpbKaishaInfo.Text = "会社情報"
        '
        'lblShinkokuHokenRyoTanni
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblShinkokuHokenRyoTanni.Appearance = Appearance72
        Me.lblShinkokuHokenRyoTanni.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShinkokuHokenRyoTanni.Location = New System.Drawing.Point(304, 54)
        Me.lblShinkokuHokenRyoTanni.Name = "lblShinkokuHokenRyoTanni"
        Me.lblShinkokuHokenRyoTanni.Size = New System.Drawing.Size(16, 24)
        Me.lblShinkokuHokenRyoTanni.TabIndex = 10
        Me.lblShinkokuHokenRyoTanni.Text = "円"
        '
        'txtShinkokuHokenRyo
        '
        Me.txtShinkokuHokenRyo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShinkokuHokenRyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShinkokuHokenRyo.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtShinkokuHokenRyo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtShinkokuHokenRyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShinkokuHokenRyo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShinkokuHokenRyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtShinkokuHokenRyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShinkokuHokenRyo.Location = New System.Drawing.Point(192, 54)
        Me.txtShinkokuHokenRyo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShinkokuHokenRyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShinkokuHokenRyo.Name = "txtShinkokuHokenRyo"
        Me.txtShinkokuHokenRyo.ReadOnly = True
        Me.txtShinkokuHokenRyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShinkokuHokenRyo.Size = New System.Drawing.Size(104, 24)
        Me.txtShinkokuHokenRyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShinkokuHokenRyo.TabIndex = 1
        Me.txtShinkokuHokenRyo.TabStop = False
        Me.txtShinkokuHokenRyo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtShinkokuHokenRyo.Value = Nothing
        '
        'txtJigyoKubun
        '
        Me.txtJigyoKubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJigyoKubun.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtJigyoKubun.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoKubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJigyoKubun.Location = New System.Drawing.Point(192, 22)
        Me.txtJigyoKubun.Name = "txtJigyoKubun"
        Me.txtJigyoKubun.ReadOnly = True
        Me.txtJigyoKubun.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJigyoKubun.Size = New System.Drawing.Size(176, 24)
        Me.txtJigyoKubun.TabIndex = 4
        Me.txtJigyoKubun.TabStop = False
        Me.txtJigyoKubun.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'lblShinkokuHokenRyo
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.lblShinkokuHokenRyo.Appearance = Appearance65
        Me.lblShinkokuHokenRyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShinkokuHokenRyo.JustifyFull = True
        Me.lblShinkokuHokenRyo.Location = New System.Drawing.Point(8, 54)
        Me.lblShinkokuHokenRyo.Name = "lblShinkokuHokenRyo"
        Me.lblShinkokuHokenRyo.Size = New System.Drawing.Size(176, 24)
        Me.lblShinkokuHokenRyo.TabIndex = 1
        Me.lblShinkokuHokenRyo.Text = "申告済概算保険料："
        '
        'lblJigyoKubun
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblJigyoKubun.Appearance = Appearance74
        Me.lblJigyoKubun.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJigyoKubun.JustifyFull = True
        Me.lblJigyoKubun.Location = New System.Drawing.Point(8, 22)
        Me.lblJigyoKubun.Name = "lblJigyoKubun"
        Me.lblJigyoKubun.Size = New System.Drawing.Size(176, 24)
        Me.lblJigyoKubun.TabIndex = 0
        Me.lblJigyoKubun.Text = "事業区分："
        '
        'gpbKakuteiRitsu
        '
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblSen3)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblSen2)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblSen1)
        Me.gpbKakuteiRitsu.Controls.Add(Me.txtKakuteiGokei)
        Me.gpbKakuteiRitsu.Controls.Add(Me.txtKakuteiKoyo)
        Me.gpbKakuteiRitsu.Controls.Add(Me.txtKakuteiRosai)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblKakuteiGokei)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblKakuteiKoyo)
        Me.gpbKakuteiRitsu.Controls.Add(Me.lblKakuteiRosai)
        Me.gpbKakuteiRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance78.ForeColor = System.Drawing.Color.Blue
        Me.gpbKakuteiRitsu.HeaderAppearance = Appearance78
        Me.gpbKakuteiRitsu.Location = New System.Drawing.Point(8, 300)
        Me.gpbKakuteiRitsu.Name = "gpbKakuteiRitsu"
        Me.gpbKakuteiRitsu.Size = New System.Drawing.Size(472, 124)
        Me.gpbKakuteiRitsu.TabIndex = 17
        Me.gpbKakuteiRitsu.Text = "確定保険料率"
        '
        'lblSen3
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblSen3.Appearance = Appearance60
        Me.lblSen3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen3.Location = New System.Drawing.Point(272, 86)
        Me.lblSen3.Name = "lblSen3"
        Me.lblSen3.Size = New System.Drawing.Size(40, 24)
        Me.lblSen3.TabIndex = 11
        Me.lblSen3.Text = "/1000"
        '
        'lblSen2
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblSen2.Appearance = Appearance61
        Me.lblSen2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen2.Location = New System.Drawing.Point(272, 54)
        Me.lblSen2.Name = "lblSen2"
        Me.lblSen2.Size = New System.Drawing.Size(40, 24)
        Me.lblSen2.TabIndex = 10
        Me.lblSen2.Text = "/1000"
        '
        'lblSen1
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblSen1.Appearance = Appearance73
        Me.lblSen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen1.Location = New System.Drawing.Point(272, 22)
        Me.lblSen1.Name = "lblSen1"
        Me.lblSen1.Size = New System.Drawing.Size(40, 24)
        Me.lblSen1.TabIndex = 9
        Me.lblSen1.Text = "/1000"
        '
        'txtKakuteiGokei
        '
        Me.txtKakuteiGokei.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKakuteiGokei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiGokei.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtKakuteiGokei.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtKakuteiGokei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiGokei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiGokei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuteiGokei.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiGokei.Location = New System.Drawing.Point(192, 86)
        Me.txtKakuteiGokei.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtKakuteiGokei.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiGokei.Name = "txtKakuteiGokei"
        Me.txtKakuteiGokei.ReadOnly = True
        Me.txtKakuteiGokei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKakuteiGokei.Size = New System.Drawing.Size(72, 24)
        Me.txtKakuteiGokei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiGokei.TabIndex = 8
        Me.txtKakuteiGokei.TabStop = False
        Me.txtKakuteiGokei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtKakuteiGokei.Value = Nothing
        '
        'txtKakuteiKoyo
        '
        Me.txtKakuteiKoyo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKakuteiKoyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiKoyo.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtKakuteiKoyo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtKakuteiKoyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiKoyo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiKoyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuteiKoyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiKoyo.Location = New System.Drawing.Point(192, 54)
        Me.txtKakuteiKoyo.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKakuteiKoyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiKoyo.Name = "txtKakuteiKoyo"
        Me.txtKakuteiKoyo.ReadOnly = True
        Me.txtKakuteiKoyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKakuteiKoyo.Size = New System.Drawing.Size(72, 24)
        Me.txtKakuteiKoyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiKoyo.TabIndex = 3
        Me.txtKakuteiKoyo.TabStop = False
        Me.txtKakuteiKoyo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtKakuteiKoyo.Value = Nothing
        '
        'txtKakuteiRosai
        '
        Me.txtKakuteiRosai.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKakuteiRosai.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiRosai.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtKakuteiRosai.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtKakuteiRosai.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiRosai.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiRosai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKakuteiRosai.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKakuteiRosai.Location = New System.Drawing.Point(192, 22)
        Me.txtKakuteiRosai.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKakuteiRosai.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKakuteiRosai.Name = "txtKakuteiRosai"
        Me.txtKakuteiRosai.ReadOnly = True
        Me.txtKakuteiRosai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKakuteiRosai.Size = New System.Drawing.Size(72, 24)
        Me.txtKakuteiRosai.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKakuteiRosai.TabIndex = 2
        Me.txtKakuteiRosai.TabStop = False
        Me.txtKakuteiRosai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtKakuteiRosai.Value = Nothing
        '
        'lblKakuteiGokei
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblKakuteiGokei.Appearance = Appearance69
        Me.lblKakuteiGokei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKakuteiGokei.JustifyFull = True
        Me.lblKakuteiGokei.Location = New System.Drawing.Point(8, 86)
        Me.lblKakuteiGokei.Name = "lblKakuteiGokei"
        Me.lblKakuteiGokei.Size = New System.Drawing.Size(176, 24)
        Me.lblKakuteiGokei.TabIndex = 2
        Me.lblKakuteiGokei.Text = "合計保険料率："
        '
        'lblKakuteiKoyo
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblKakuteiKoyo.Appearance = Appearance68
        Me.lblKakuteiKoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKakuteiKoyo.JustifyFull = True
        Me.lblKakuteiKoyo.Location = New System.Drawing.Point(8, 54)
        Me.lblKakuteiKoyo.Name = "lblKakuteiKoyo"
        Me.lblKakuteiKoyo.Size = New System.Drawing.Size(176, 24)
        Me.lblKakuteiKoyo.TabIndex = 1
        Me.lblKakuteiKoyo.Text = "雇用保険料率："
        '
        'lblKakuteiRosai
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblKakuteiRosai.Appearance = Appearance67
        Me.lblKakuteiRosai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKakuteiRosai.JustifyFull = True
        Me.lblKakuteiRosai.Location = New System.Drawing.Point(8, 22)
        Me.lblKakuteiRosai.Name = "lblKakuteiRosai"
        Me.lblKakuteiRosai.Size = New System.Drawing.Size(176, 24)
        Me.lblKakuteiRosai.TabIndex = 0
        Me.lblKakuteiRosai.Text = "労災保険料率："
        '
        'gpbGaisanRitsu
        '
        Me.gpbGaisanRitsu.Controls.Add(Me.lblSen6)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblSen5)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblSen4)
        Me.gpbGaisanRitsu.Controls.Add(Me.txtGaisanGokei)
        Me.gpbGaisanRitsu.Controls.Add(Me.txtGaisanKoyo)
        Me.gpbGaisanRitsu.Controls.Add(Me.txtGaisanRosai)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblGaisanGokei)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblGaisanKoyo)
        Me.gpbGaisanRitsu.Controls.Add(Me.lblGaisanRosai)
        Me.gpbGaisanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance48.ForeColor = System.Drawing.Color.Blue
        Me.gpbGaisanRitsu.HeaderAppearance = Appearance48
        Me.gpbGaisanRitsu.Location = New System.Drawing.Point(8, 432)
        Me.gpbGaisanRitsu.Name = "gpbGaisanRitsu"
        Me.gpbGaisanRitsu.Size = New System.Drawing.Size(472, 124)
        Me.gpbGaisanRitsu.TabIndex = 18
        Me.gpbGaisanRitsu.Text = "概算保険料率"
        '
        'lblSen6
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSen6.Appearance = Appearance1
        Me.lblSen6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen6.Location = New System.Drawing.Point(272, 86)
        Me.lblSen6.Name = "lblSen6"
        Me.lblSen6.Size = New System.Drawing.Size(40, 24)
        Me.lblSen6.TabIndex = 14
        Me.lblSen6.Text = "/1000"
        '
        'lblSen5
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSen5.Appearance = Appearance2
        Me.lblSen5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen5.Location = New System.Drawing.Point(272, 54)
        Me.lblSen5.Name = "lblSen5"
        Me.lblSen5.Size = New System.Drawing.Size(40, 24)
        Me.lblSen5.TabIndex = 13
        Me.lblSen5.Text = "/1000"
        '
        'lblSen4
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSen4.Appearance = Appearance3
        Me.lblSen4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen4.Location = New System.Drawing.Point(272, 22)
        Me.lblSen4.Name = "lblSen4"
        Me.lblSen4.Size = New System.Drawing.Size(40, 24)
        Me.lblSen4.TabIndex = 12
        Me.lblSen4.Text = "/1000"
        '
        'txtGaisanGokei
        '
        Me.txtGaisanGokei.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGaisanGokei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanGokei.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtGaisanGokei.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtGaisanGokei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###0.000", "", "", "-", "", "0", "")
        Me.txtGaisanGokei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanGokei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaisanGokei.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###0.000", "", "", "-", "", "0", "")
        Me.txtGaisanGokei.Location = New System.Drawing.Point(192, 86)
        Me.txtGaisanGokei.MaxValue = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.txtGaisanGokei.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanGokei.Name = "txtGaisanGokei"
        Me.txtGaisanGokei.ReadOnly = True
        Me.txtGaisanGokei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGaisanGokei.Size = New System.Drawing.Size(72, 24)
        Me.txtGaisanGokei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanGokei.TabIndex = 11
        Me.txtGaisanGokei.TabStop = False
        Me.txtGaisanGokei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGaisanGokei.Value = Nothing
        '
        'txtGaisanKoyo
        '
        Me.txtGaisanKoyo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGaisanKoyo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanKoyo.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtGaisanKoyo.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtGaisanKoyo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanKoyo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanKoyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaisanKoyo.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanKoyo.Location = New System.Drawing.Point(192, 54)
        Me.txtGaisanKoyo.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtGaisanKoyo.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanKoyo.Name = "txtGaisanKoyo"
        Me.txtGaisanKoyo.ReadOnly = True
        Me.txtGaisanKoyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGaisanKoyo.Size = New System.Drawing.Size(72, 24)
        Me.txtGaisanKoyo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanKoyo.TabIndex = 5
        Me.txtGaisanKoyo.TabStop = False
        Me.txtGaisanKoyo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGaisanKoyo.Value = Nothing
        '
        'txtGaisanRosai
        '
        Me.txtGaisanRosai.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGaisanRosai.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanRosai.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtGaisanRosai.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtGaisanRosai.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanRosai.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanRosai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGaisanRosai.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtGaisanRosai.Location = New System.Drawing.Point(192, 22)
        Me.txtGaisanRosai.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtGaisanRosai.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGaisanRosai.Name = "txtGaisanRosai"
        Me.txtGaisanRosai.ReadOnly = True
        Me.txtGaisanRosai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtGaisanRosai.Size = New System.Drawing.Size(72, 24)
        Me.txtGaisanRosai.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGaisanRosai.TabIndex = 4
        Me.txtGaisanRosai.TabStop = False
        Me.txtGaisanRosai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGaisanRosai.Value = Nothing
        '
        'lblGaisanGokei
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblGaisanGokei.Appearance = Appearance49
        Me.lblGaisanGokei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaisanGokei.JustifyFull = True
        Me.lblGaisanGokei.Location = New System.Drawing.Point(16, 86)
        Me.lblGaisanGokei.Name = "lblGaisanGokei"
        Me.lblGaisanGokei.Size = New System.Drawing.Size(168, 24)
        Me.lblGaisanGokei.TabIndex = 2
        Me.lblGaisanGokei.Text = "合計保険料率："
        '
        'lblGaisanKoyo
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblGaisanKoyo.Appearance = Appearance47
        Me.lblGaisanKoyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaisanKoyo.JustifyFull = True
        Me.lblGaisanKoyo.Location = New System.Drawing.Point(16, 54)
        Me.lblGaisanKoyo.Name = "lblGaisanKoyo"
        Me.lblGaisanKoyo.Size = New System.Drawing.Size(168, 24)
        Me.lblGaisanKoyo.TabIndex = 1
        Me.lblGaisanKoyo.Text = "雇用保険料率："
        '
        'lblGaisanRosai
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGaisanRosai.Appearance = Appearance4
        Me.lblGaisanRosai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGaisanRosai.JustifyFull = True
        Me.lblGaisanRosai.Location = New System.Drawing.Point(16, 22)
        Me.lblGaisanRosai.Name = "lblGaisanRosai"
        Me.lblGaisanRosai.Size = New System.Drawing.Size(168, 24)
        Me.lblGaisanRosai.TabIndex = 0
        Me.lblGaisanRosai.Text = "労災保険料率："
        '
        'gpbIppanRitsu
        '
        Me.gpbIppanRitsu.Controls.Add(Me.lblSen7)
        Me.gpbIppanRitsu.Controls.Add(Me.txtIppanRitsu)
        Me.gpbIppanRitsu.Controls.Add(Me.lblIppanRitsu)
        Me.gpbIppanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance76.ForeColor = System.Drawing.Color.Blue
        Me.gpbIppanRitsu.HeaderAppearance = Appearance76
        Me.gpbIppanRitsu.Location = New System.Drawing.Point(8, 564)
        Me.gpbIppanRitsu.Name = "gpbIppanRitsu"
        Me.gpbIppanRitsu.Size = New System.Drawing.Size(472, 60)
        Me.gpbIppanRitsu.TabIndex = 10000
        Me.gpbIppanRitsu.Text = "一般拠出金率"
        '
        'lblSen7
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblSen7.Appearance = Appearance77
        Me.lblSen7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen7.Location = New System.Drawing.Point(272, 24)
        Me.lblSen7.Name = "lblSen7"
        Me.lblSen7.Size = New System.Drawing.Size(40, 24)
        Me.lblSen7.TabIndex = 17
        Me.lblSen7.Text = "/1000"
        '
        'txtIppanRitsu
        '
        Me.txtIppanRitsu.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtIppanRitsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIppanRitsu.ClearAction = GrapeCity.Win.Input.ClearAction.ResetToDefault
        Me.txtIppanRitsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Resize
        Me.txtIppanRitsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIppanRitsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIppanRitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtIppanRitsu.Format = New GrapeCity.Win.Input.NumberFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIppanRitsu.Location = New System.Drawing.Point(192, 24)
        Me.txtIppanRitsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtIppanRitsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIppanRitsu.Name = "txtIppanRitsu"
        Me.txtIppanRitsu.ReadOnly = True
        Me.txtIppanRitsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtIppanRitsu.Size = New System.Drawing.Size(72, 24)
        Me.txtIppanRitsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIppanRitsu.TabIndex = 16
        Me.txtIppanRitsu.TabStop = False
        Me.txtIppanRitsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtIppanRitsu.Value = Nothing
        '
        'lblIppanRitsu
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblIppanRitsu.Appearance = Appearance75
        Me.lblIppanRitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblIppanRitsu.JustifyFull = True
        Me.lblIppanRitsu.Location = New System.Drawing.Point(16, 24)
        Me.lblIppanRitsu.Name = "lblIppanRitsu"
        Me.lblIppanRitsu.Size = New System.Drawing.Size(168, 24)
        Me.lblIppanRitsu.TabIndex = 15
        Me.lblIppanRitsu.Text = "一般拠出金率："
        '
        'frmNkyRodoHokenOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbIppanRitsu)
        Me.Controls.Add(Me.gpbGaisanRitsu)
        Me.Controls.Add(Me.gpbKakuteiRitsu)
        Me.Controls.Add(Me.gpbKaishaInfo)
        Me.Name = "frmNkyRodoHokenOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Horizontal
        Me.Text = "労働保険算定表出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbKaishaInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbKakuteiRitsu, 0)
        Me.Controls.SetChildIndex(Me.gpbGaisanRitsu, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbIppanRitsu, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKaishaInfo.ResumeLayout(False)
        CType(Me.txtShinkokuHokenRyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJigyoKubun, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKakuteiRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKakuteiRitsu.ResumeLayout(False)
        CType(Me.txtKakuteiGokei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKakuteiKoyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKakuteiRosai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbGaisanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGaisanRitsu.ResumeLayout(False)
        CType(Me.txtGaisanGokei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGaisanKoyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGaisanRosai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbIppanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbIppanRitsu.ResumeLayout(False)
        CType(Me.txtIppanRitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

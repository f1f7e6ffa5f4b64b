Partial Class frmNkyZeiritsuShahoInfo
    Inherits frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance13 As New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblZeiritsuOtsuShoyoInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKenkoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenpoShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKaigoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKaigoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenpoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenpoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gpbKounenHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKounenShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKonaiinRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKonaiinRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKounenRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKounenRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gppKikin = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKikinShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKikinShoyoJyogen = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKikinRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKikinRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gpbRodoHoken = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblStartYmd2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblStartYmd1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKenSetuGyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblSen11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenSetuGyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenSetuGyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKenSetuGyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKenSetuGyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gpbSeizouGyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblSen9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeizouGyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSeizouGyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeizouGyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSeizouGyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gpbIpanJimusyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblSen7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblIpanJimusyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtIpanJimusyoZentaiRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblSen6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblIpanJimusyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtIpanJimusyoRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.gpbKosodateShienkin = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKosodateInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSen12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKosodateRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKosodateRyoritsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        CType(Me.gpbKenkoHoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKenkoHoken.SuspendLayout()
        CType(Me.txtKenpoShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKaigoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenpoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKounenHoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKounenHoken.SuspendLayout()
        CType(Me.txtKounenShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKonaiinRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKounenRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gppKikin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gppKikin.SuspendLayout()
        CType(Me.txtKikinShoyoJyogen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKikinRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbRodoHoken, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRodoHoken.SuspendLayout()
        CType(Me.gpbKenSetuGyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKenSetuGyo.SuspendLayout()
        CType(Me.txtKenSetuGyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKenSetuGyoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSeizouGyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSeizouGyo.SuspendLayout()
        CType(Me.txtSeizouGyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSeizouGyoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbIpanJimusyo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbIpanJimusyo.SuspendLayout()
        CType(Me.txtIpanJimusyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIpanJimusyoRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKosodateShienkin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKosodateShienkin.SuspendLayout()
        CType(Me.txtKosodateRyoritsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 16
        '
        'lblZeiritsuOtsuShoyoInfo
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblZeiritsuOtsuShoyoInfo.Appearance = Appearance13
        Me.lblZeiritsuOtsuShoyoInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiritsuOtsuShoyoInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblZeiritsuOtsuShoyoInfo.Name = "lblZeiritsuOtsuShoyoInfo"
        Me.lblZeiritsuOtsuShoyoInfo.Size = New System.Drawing.Size(144, 24)
        Me.lblZeiritsuOtsuShoyoInfo.TabIndex = 1649
        Me.lblZeiritsuOtsuShoyoInfo.Text = "社会保険・労働保険"
        '
        'gpbKenkoHoken
        '
        Me.gpbKenkoHoken.Controls.Add(Me.lblColon3)
        Me.gpbKenkoHoken.Controls.Add(Me.lblKenpoShoyoJyogen)
        Me.gpbKenkoHoken.Controls.Add(Me.txtKenpoShoyoJyogen)
        Me.gpbKenkoHoken.Controls.Add(Me.lblSen2)
        Me.gpbKenkoHoken.Controls.Add(Me.lblColon2)
        Me.gpbKenkoHoken.Controls.Add(Me.lblKaigoRyoritsu)
        Me.gpbKenkoHoken.Controls.Add(Me.txtKaigoRyoritsu)
        Me.gpbKenkoHoken.Controls.Add(Me.lblSen1)
        Me.gpbKenkoHoken.Controls.Add(Me.lblColon1)
        Me.gpbKenkoHoken.Controls.Add(Me.lblKenpoRyoritsu)
        Me.gpbKenkoHoken.Controls.Add(Me.txtKenpoRyoritsu)
        Me.gpbKenkoHoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbKenkoHoken.HeaderAppearance = Appearance14
        Me.gpbKenkoHoken.Location = New System.Drawing.Point(8, 48)
        Me.gpbKenkoHoken.Name = "gpbKenkoHoken"
        Me.gpbKenkoHoken.Size = New System.Drawing.Size(272, 144)
        Me.gpbKenkoHoken.TabIndex = 1
        Me.gpbKenkoHoken.Text = "健康保険"
        '
        'lblColon3
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance1
        Me.lblColon3.Location = New System.Drawing.Point(120, 96)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(8, 24)
        Me.lblColon3.TabIndex = 108
        Me.lblColon3.Text = "："
        '
        'lblKenpoShoyoJyogen
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKenpoShoyoJyogen.Appearance = Appearance2
        Me.lblKenpoShoyoJyogen.JustifyFull = True
        Me.lblKenpoShoyoJyogen.Location = New System.Drawing.Point(8, 96)
        Me.lblKenpoShoyoJyogen.Name = "lblKenpoShoyoJyogen"
        Me.lblKenpoShoyoJyogen.Size = New System.Drawing.Size(112, 24)
        Me.lblKenpoShoyoJyogen.TabIndex = 107
        Me.lblKenpoShoyoJyogen.Text = "標準賞与上限額"
        '
        'txtKenpoShoyoJyogen
        '
        Me.txtKenpoShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKenpoShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKenpoShoyoJyogen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenpoShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKenpoShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKenpoShoyoJyogen.Location = New System.Drawing.Point(136, 96)
        Me.txtKenpoShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoShoyoJyogen.Name = "txtKenpoShoyoJyogen"
        Me.txtKenpoShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoShoyoJyogen.Size = New System.Drawing.Size(128, 24)
        Me.txtKenpoShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoShoyoJyogen.TabIndex = 3
        Me.txtKenpoShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKenpoShoyoJyogen.Value = Nothing
        '
        'lblSen2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSen2.Appearance = Appearance3
        Me.lblSen2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen2.JustifyFull = True
        Me.lblSen2.Location = New System.Drawing.Point(224, 64)
        Me.lblSen2.Name = "lblSen2"
        Me.lblSen2.Size = New System.Drawing.Size(40, 24)
        Me.lblSen2.TabIndex = 105
        Me.lblSen2.Text = "/1000"
        '
        'lblColon2
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance4
        Me.lblColon2.Location = New System.Drawing.Point(120, 64)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(8, 24)
        Me.lblColon2.TabIndex = 104
        Me.lblColon2.Text = "："
        '
        'lblKaigoRyoritsu
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKaigoRyoritsu.Appearance = Appearance19
        Me.lblKaigoRyoritsu.JustifyFull = True
        Me.lblKaigoRyoritsu.Location = New System.Drawing.Point(8, 64)
        Me.lblKaigoRyoritsu.Name = "lblKaigoRyoritsu"
        Me.lblKaigoRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKaigoRyoritsu.TabIndex = 103
        Me.lblKaigoRyoritsu.Text = "介護保険料率"
        '
        'txtKaigoRyoritsu
        '
        Me.txtKaigoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKaigoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKaigoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKaigoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKaigoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKaigoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKaigoRyoritsu.Location = New System.Drawing.Point(136, 64)
        Me.txtKaigoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKaigoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoRyoritsu.Name = "txtKaigoRyoritsu"
        Me.txtKaigoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKaigoRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKaigoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoRyoritsu.TabIndex = 2
        Me.txtKaigoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKaigoRyoritsu.Value = Nothing
        '
        'lblSen1
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblSen1.Appearance = Appearance20
        Me.lblSen1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen1.JustifyFull = True
        Me.lblSen1.Location = New System.Drawing.Point(224, 32)
        Me.lblSen1.Name = "lblSen1"
        Me.lblSen1.Size = New System.Drawing.Size(40, 24)
        Me.lblSen1.TabIndex = 101
        Me.lblSen1.Text = "/1000"
        '
        'lblColon1
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance21
        Me.lblColon1.Location = New System.Drawing.Point(120, 32)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(8, 24)
        Me.lblColon1.TabIndex = 4
        Me.lblColon1.Text = "："
        '
        'lblKenpoRyoritsu
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKenpoRyoritsu.Appearance = Appearance22
        Me.lblKenpoRyoritsu.JustifyFull = True
        Me.lblKenpoRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblKenpoRyoritsu.Name = "lblKenpoRyoritsu"
        Me.lblKenpoRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKenpoRyoritsu.TabIndex = 3
        Me.lblKenpoRyoritsu.Text = "健康保険料率"
        '
        'txtKenpoRyoritsu
        '
        Me.txtKenpoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKenpoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKenpoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenpoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenpoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenpoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenpoRyoritsu.Location = New System.Drawing.Point(136, 32)
        Me.txtKenpoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKenpoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenpoRyoritsu.Name = "txtKenpoRyoritsu"
        Me.txtKenpoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenpoRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKenpoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenpoRyoritsu.TabIndex = 1
        Me.txtKenpoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKenpoRyoritsu.Value = Nothing
        '
        'gpbKounenHoken
        '
        Me.gpbKounenHoken.Controls.Add(Me.lblColon6)
        Me.gpbKounenHoken.Controls.Add(Me.lblKounenShoyoJyogen)
        Me.gpbKounenHoken.Controls.Add(Me.txtKounenShoyoJyogen)
        Me.gpbKounenHoken.Controls.Add(Me.lblSen4)
        Me.gpbKounenHoken.Controls.Add(Me.lblColon5)
        Me.gpbKounenHoken.Controls.Add(Me.lblKonaiinRyoritsu)
        Me.gpbKounenHoken.Controls.Add(Me.txtKonaiinRyoritsu)
        Me.gpbKounenHoken.Controls.Add(Me.lblSen3)
        Me.gpbKounenHoken.Controls.Add(Me.lblColon4)
        Me.gpbKounenHoken.Controls.Add(Me.lblKounenRyoritsu)
        Me.gpbKounenHoken.Controls.Add(Me.txtKounenRyoritsu)
        Me.gpbKounenHoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance9.ForeColor = System.Drawing.Color.Blue
        Me.gpbKounenHoken.HeaderAppearance = Appearance9
        Me.gpbKounenHoken.Location = New System.Drawing.Point(288, 48)
        Me.gpbKounenHoken.Name = "gpbKounenHoken"
        Me.gpbKounenHoken.Size = New System.Drawing.Size(272, 144)
        Me.gpbKounenHoken.TabIndex = 4
        Me.gpbKounenHoken.Text = "厚生年金保険"
        '
        'lblColon6
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance5
        Me.lblColon6.Location = New System.Drawing.Point(120, 96)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(8, 24)
        Me.lblColon6.TabIndex = 108
        Me.lblColon6.Text = "："
        '
        'lblKounenShoyoJyogen
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKounenShoyoJyogen.Appearance = Appearance6
        Me.lblKounenShoyoJyogen.JustifyFull = True
        Me.lblKounenShoyoJyogen.Location = New System.Drawing.Point(8, 96)
        Me.lblKounenShoyoJyogen.Name = "lblKounenShoyoJyogen"
        Me.lblKounenShoyoJyogen.Size = New System.Drawing.Size(112, 24)
        Me.lblKounenShoyoJyogen.TabIndex = 107
        Me.lblKounenShoyoJyogen.Text = "標準賞与上限額"
        '
        'txtKounenShoyoJyogen
        '
        Me.txtKounenShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKounenShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKounenShoyoJyogen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKounenShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKounenShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKounenShoyoJyogen.Location = New System.Drawing.Point(136, 96)
        Me.txtKounenShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKounenShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenShoyoJyogen.Name = "txtKounenShoyoJyogen"
        Me.txtKounenShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenShoyoJyogen.Size = New System.Drawing.Size(128, 24)
        Me.txtKounenShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenShoyoJyogen.TabIndex = 6
        Me.txtKounenShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKounenShoyoJyogen.Value = Nothing
        '
        'lblSen4
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblSen4.Appearance = Appearance7
        Me.lblSen4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen4.JustifyFull = True
        Me.lblSen4.Location = New System.Drawing.Point(224, 64)
        Me.lblSen4.Name = "lblSen4"
        Me.lblSen4.Size = New System.Drawing.Size(40, 24)
        Me.lblSen4.TabIndex = 105
        Me.lblSen4.Text = "/1000"
        '
        'lblColon5
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance8
        Me.lblColon5.Location = New System.Drawing.Point(120, 64)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(8, 24)
        Me.lblColon5.TabIndex = 104
        Me.lblColon5.Text = "："
        '
        'lblKonaiinRyoritsu
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKonaiinRyoritsu.Appearance = Appearance10
        Me.lblKonaiinRyoritsu.JustifyFull = True
        Me.lblKonaiinRyoritsu.Location = New System.Drawing.Point(8, 64)
        Me.lblKonaiinRyoritsu.Name = "lblKonaiinRyoritsu"
        Me.lblKonaiinRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKonaiinRyoritsu.TabIndex = 103
        Me.lblKonaiinRyoritsu.Text = "坑内・船員率"
        '
        'txtKonaiinRyoritsu
        '
        Me.txtKonaiinRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKonaiinRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKonaiinRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKonaiinRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKonaiinRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKonaiinRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKonaiinRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKonaiinRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKonaiinRyoritsu.Location = New System.Drawing.Point(136, 64)
        Me.txtKonaiinRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKonaiinRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKonaiinRyoritsu.Name = "txtKonaiinRyoritsu"
        Me.txtKonaiinRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKonaiinRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKonaiinRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKonaiinRyoritsu.TabIndex = 5
        Me.txtKonaiinRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKonaiinRyoritsu.Value = Nothing
        '
        'lblSen3
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblSen3.Appearance = Appearance11
        Me.lblSen3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen3.JustifyFull = True
        Me.lblSen3.Location = New System.Drawing.Point(224, 32)
        Me.lblSen3.Name = "lblSen3"
        Me.lblSen3.Size = New System.Drawing.Size(40, 24)
        Me.lblSen3.TabIndex = 101
        Me.lblSen3.Text = "/1000"
        '
        'lblColon4
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance12
        Me.lblColon4.Location = New System.Drawing.Point(120, 32)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(8, 24)
        Me.lblColon4.TabIndex = 4
        Me.lblColon4.Text = "："
        '
        'lblKounenRyoritsu
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblKounenRyoritsu.Appearance = Appearance45
        Me.lblKounenRyoritsu.JustifyFull = True
        Me.lblKounenRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblKounenRyoritsu.Name = "lblKounenRyoritsu"
        Me.lblKounenRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKounenRyoritsu.TabIndex = 3
        Me.lblKounenRyoritsu.Text = "厚生年金料率"
        '
        'txtKounenRyoritsu
        '
        Me.txtKounenRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKounenRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKounenRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKounenRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounenRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKounenRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKounenRyoritsu.Location = New System.Drawing.Point(136, 32)
        Me.txtKounenRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKounenRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKounenRyoritsu.Name = "txtKounenRyoritsu"
        Me.txtKounenRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKounenRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKounenRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKounenRyoritsu.TabIndex = 4
        Me.txtKounenRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKounenRyoritsu.Value = Nothing
        '
        'gppKikin
        '
        Me.gppKikin.Controls.Add(Me.lblColon8)
        Me.gppKikin.Controls.Add(Me.lblKikinShoyoJyogen)
        Me.gppKikin.Controls.Add(Me.txtKikinShoyoJyogen)
        Me.gppKikin.Controls.Add(Me.lblSen5)
        Me.gppKikin.Controls.Add(Me.lblColon7)
        Me.gppKikin.Controls.Add(Me.lblKikinRyoritsu)
        Me.gppKikin.Controls.Add(Me.txtKikinRyoritsu)
        Me.gppKikin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance18.ForeColor = System.Drawing.Color.Blue
        Me.gppKikin.HeaderAppearance = Appearance18
        Me.gppKikin.Location = New System.Drawing.Point(568, 48)
        Me.gppKikin.Name = "gppKikin"
        Me.gppKikin.Size = New System.Drawing.Size(272, 144)
        Me.gppKikin.TabIndex = 7
        Me.gppKikin.Text = "厚生年金基金"
        '
        'lblColon8
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance23
        Me.lblColon8.Location = New System.Drawing.Point(120, 64)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(8, 24)
        Me.lblColon8.TabIndex = 108
        Me.lblColon8.Text = "："
        '
        'lblKikinShoyoJyogen
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKikinShoyoJyogen.Appearance = Appearance24
        Me.lblKikinShoyoJyogen.JustifyFull = True
        Me.lblKikinShoyoJyogen.Location = New System.Drawing.Point(8, 64)
        Me.lblKikinShoyoJyogen.Name = "lblKikinShoyoJyogen"
        Me.lblKikinShoyoJyogen.Size = New System.Drawing.Size(112, 24)
        Me.lblKikinShoyoJyogen.TabIndex = 107
        Me.lblKikinShoyoJyogen.Text = "標準賞与上限額"
        '
        'txtKikinShoyoJyogen
        '
        Me.txtKikinShoyoJyogen.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinShoyoJyogen.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKikinShoyoJyogen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKikinShoyoJyogen.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKikinShoyoJyogen.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKikinShoyoJyogen.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinShoyoJyogen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinShoyoJyogen.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtKikinShoyoJyogen.Location = New System.Drawing.Point(136, 64)
        Me.txtKikinShoyoJyogen.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtKikinShoyoJyogen.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinShoyoJyogen.Name = "txtKikinShoyoJyogen"
        Me.txtKikinShoyoJyogen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinShoyoJyogen.Size = New System.Drawing.Size(128, 24)
        Me.txtKikinShoyoJyogen.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinShoyoJyogen.TabIndex = 8
        Me.txtKikinShoyoJyogen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKikinShoyoJyogen.Value = Nothing
        '
        'lblSen5
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblSen5.Appearance = Appearance25
        Me.lblSen5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen5.JustifyFull = True
        Me.lblSen5.Location = New System.Drawing.Point(224, 32)
        Me.lblSen5.Name = "lblSen5"
        Me.lblSen5.Size = New System.Drawing.Size(40, 24)
        Me.lblSen5.TabIndex = 101
        Me.lblSen5.Text = "/1000"
        '
        'lblColon7
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance26
        Me.lblColon7.Location = New System.Drawing.Point(120, 32)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(8, 24)
        Me.lblColon7.TabIndex = 4
        Me.lblColon7.Text = "："
        '
        'lblKikinRyoritsu
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblKikinRyoritsu.Appearance = Appearance27
        Me.lblKikinRyoritsu.JustifyFull = True
        Me.lblKikinRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblKikinRyoritsu.Name = "lblKikinRyoritsu"
        Me.lblKikinRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKikinRyoritsu.TabIndex = 3
        Me.lblKikinRyoritsu.Text = "年金基金料率"
        '
        'txtKikinRyoritsu
        '
        Me.txtKikinRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKikinRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKikinRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKikinRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKikinRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKikinRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKikinRyoritsu.Location = New System.Drawing.Point(136, 32)
        Me.txtKikinRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKikinRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKikinRyoritsu.Name = "txtKikinRyoritsu"
        Me.txtKikinRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKikinRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKikinRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKikinRyoritsu.TabIndex = 7
        Me.txtKikinRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKikinRyoritsu.Value = Nothing
        '
        'gpbRodoHoken
        '
        Me.gpbRodoHoken.Controls.Add(Me.lblStartYmd2)
        Me.gpbRodoHoken.Controls.Add(Me.lblStartYmd1)
        Me.gpbRodoHoken.Controls.Add(Me.gpbKenSetuGyo)
        Me.gpbRodoHoken.Controls.Add(Me.gpbSeizouGyo)
        Me.gpbRodoHoken.Controls.Add(Me.gpbIpanJimusyo)
        Me.gpbRodoHoken.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance48.ForeColor = System.Drawing.Color.Blue
        Me.gpbRodoHoken.HeaderAppearance = Appearance48
        Me.gpbRodoHoken.Location = New System.Drawing.Point(8, 208)
        Me.gpbRodoHoken.Name = "gpbRodoHoken"
        Me.gpbRodoHoken.Size = New System.Drawing.Size(832, 158)
        Me.gpbRodoHoken.TabIndex = 9
        Me.gpbRodoHoken.Text = "労働保険"
        '
        'lblStartYmd2
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblStartYmd2.Appearance = Appearance28
        Me.lblStartYmd2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStartYmd2.JustifyFull = True
        Me.lblStartYmd2.Location = New System.Drawing.Point(127, 18)
        Me.lblStartYmd2.Name = "lblStartYmd2"
        Me.lblStartYmd2.Size = New System.Drawing.Size(112, 24)
        Me.lblStartYmd2.TabIndex = 604
        Me.lblStartYmd2.Text = "令和99年12月31日"
        '
        'lblStartYmd1
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblStartYmd1.Appearance = Appearance29
        Me.lblStartYmd1.JustifyFull = True
        Me.lblStartYmd1.Location = New System.Drawing.Point(22, 18)
        Me.lblStartYmd1.Name = "lblStartYmd1"
        Me.lblStartYmd1.Size = New System.Drawing.Size(104, 24)
        Me.lblStartYmd1.TabIndex = 14
        Me.lblStartYmd1.Text = "適用開始日："
        '
        'gpbKenSetuGyo
        '
        Me.gpbKenSetuGyo.Controls.Add(Me.lblSen11)
        Me.gpbKenSetuGyo.Controls.Add(Me.lblColon14)
        Me.gpbKenSetuGyo.Controls.Add(Me.lblKenSetuGyoZentaiRyoritsu)
        Me.gpbKenSetuGyo.Controls.Add(Me.txtKenSetuGyoZentaiRyoritsu)
        Me.gpbKenSetuGyo.Controls.Add(Me.lblSen10)
        Me.gpbKenSetuGyo.Controls.Add(Me.lblColon13)
        Me.gpbKenSetuGyo.Controls.Add(Me.lblKenSetuGyoRyoritsu)
        Me.gpbKenSetuGyo.Controls.Add(Me.txtKenSetuGyoRyoritsu)
        Me.gpbKenSetuGyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance47.ForeColor = System.Drawing.Color.Blue
        Me.gpbKenSetuGyo.HeaderAppearance = Appearance47
        Me.gpbKenSetuGyo.Location = New System.Drawing.Point(560, 46)
        Me.gpbKenSetuGyo.Name = "gpbKenSetuGyo"
        Me.gpbKenSetuGyo.Size = New System.Drawing.Size(264, 104)
        Me.gpbKenSetuGyo.TabIndex = 13
        Me.gpbKenSetuGyo.Text = "建設業"
        '
        'lblSen11
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblSen11.Appearance = Appearance30
        Me.lblSen11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen11.JustifyFull = True
        Me.lblSen11.Location = New System.Drawing.Point(216, 64)
        Me.lblSen11.Name = "lblSen11"
        Me.lblSen11.Size = New System.Drawing.Size(40, 24)
        Me.lblSen11.TabIndex = 105
        Me.lblSen11.Text = "/1000"
        '
        'lblColon14
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = Appearance31
        Me.lblColon14.Location = New System.Drawing.Point(112, 64)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(8, 24)
        Me.lblColon14.TabIndex = 104
        Me.lblColon14.Text = "："
        '
        'lblKenSetuGyoZentaiRyoritsu
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblKenSetuGyoZentaiRyoritsu.Appearance = Appearance32
        Me.lblKenSetuGyoZentaiRyoritsu.JustifyFull = True
        Me.lblKenSetuGyoZentaiRyoritsu.Location = New System.Drawing.Point(8, 64)
        Me.lblKenSetuGyoZentaiRyoritsu.Name = "lblKenSetuGyoZentaiRyoritsu"
        Me.lblKenSetuGyoZentaiRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblKenSetuGyoZentaiRyoritsu.TabIndex = 103
        Me.lblKenSetuGyoZentaiRyoritsu.Text = "事業所料率"
        '
        'txtKenSetuGyoZentaiRyoritsu
        '
        Me.txtKenSetuGyoZentaiRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenSetuGyoZentaiRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKenSetuGyoZentaiRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKenSetuGyoZentaiRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenSetuGyoZentaiRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenSetuGyoZentaiRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenSetuGyoZentaiRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenSetuGyoZentaiRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenSetuGyoZentaiRyoritsu.Location = New System.Drawing.Point(128, 64)
        Me.txtKenSetuGyoZentaiRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKenSetuGyoZentaiRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenSetuGyoZentaiRyoritsu.Name = "txtKenSetuGyoZentaiRyoritsu"
        Me.txtKenSetuGyoZentaiRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenSetuGyoZentaiRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKenSetuGyoZentaiRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenSetuGyoZentaiRyoritsu.TabIndex = 14
        Me.txtKenSetuGyoZentaiRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKenSetuGyoZentaiRyoritsu.Value = Nothing
        '
        'lblSen10
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblSen10.Appearance = Appearance33
        Me.lblSen10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen10.JustifyFull = True
        Me.lblSen10.Location = New System.Drawing.Point(216, 32)
        Me.lblSen10.Name = "lblSen10"
        Me.lblSen10.Size = New System.Drawing.Size(40, 24)
        Me.lblSen10.TabIndex = 101
        Me.lblSen10.Text = "/1000"
        '
        'lblColon13
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance34
        Me.lblColon13.Location = New System.Drawing.Point(112, 32)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(8, 24)
        Me.lblColon13.TabIndex = 4
        Me.lblColon13.Text = "："
        '
        'lblKenSetuGyoRyoritsu
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblKenSetuGyoRyoritsu.Appearance = Appearance35
        Me.lblKenSetuGyoRyoritsu.JustifyFull = True
        Me.lblKenSetuGyoRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblKenSetuGyoRyoritsu.Name = "lblKenSetuGyoRyoritsu"
        Me.lblKenSetuGyoRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblKenSetuGyoRyoritsu.TabIndex = 3
        Me.lblKenSetuGyoRyoritsu.Text = "従業員料率"
        '
        'txtKenSetuGyoRyoritsu
        '
        Me.txtKenSetuGyoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenSetuGyoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKenSetuGyoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKenSetuGyoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKenSetuGyoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenSetuGyoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenSetuGyoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKenSetuGyoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKenSetuGyoRyoritsu.Location = New System.Drawing.Point(128, 32)
        Me.txtKenSetuGyoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKenSetuGyoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKenSetuGyoRyoritsu.Name = "txtKenSetuGyoRyoritsu"
        Me.txtKenSetuGyoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKenSetuGyoRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKenSetuGyoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKenSetuGyoRyoritsu.TabIndex = 13
        Me.txtKenSetuGyoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKenSetuGyoRyoritsu.Value = Nothing
        '
        'gpbSeizouGyo
        '
        Me.gpbSeizouGyo.Controls.Add(Me.lblSen9)
        Me.gpbSeizouGyo.Controls.Add(Me.lblColon12)
        Me.gpbSeizouGyo.Controls.Add(Me.lblSeizouGyoZentaiRyoritsu)
        Me.gpbSeizouGyo.Controls.Add(Me.txtSeizouGyoZentaiRyoritsu)
        Me.gpbSeizouGyo.Controls.Add(Me.lblSen8)
        Me.gpbSeizouGyo.Controls.Add(Me.lblColon11)
        Me.gpbSeizouGyo.Controls.Add(Me.lblSeizouGyoRyoritsu)
        Me.gpbSeizouGyo.Controls.Add(Me.txtSeizouGyoRyoritsu)
        Me.gpbSeizouGyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance16.ForeColor = System.Drawing.Color.Blue
        Me.gpbSeizouGyo.HeaderAppearance = Appearance16
        Me.gpbSeizouGyo.Location = New System.Drawing.Point(284, 46)
        Me.gpbSeizouGyo.Name = "gpbSeizouGyo"
        Me.gpbSeizouGyo.Size = New System.Drawing.Size(264, 104)
        Me.gpbSeizouGyo.TabIndex = 11
        Me.gpbSeizouGyo.Text = "農林水産・清酒製造業"
        '
        'lblSen9
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblSen9.Appearance = Appearance36
        Me.lblSen9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen9.JustifyFull = True
        Me.lblSen9.Location = New System.Drawing.Point(216, 64)
        Me.lblSen9.Name = "lblSen9"
        Me.lblSen9.Size = New System.Drawing.Size(40, 24)
        Me.lblSen9.TabIndex = 105
        Me.lblSen9.Text = "/1000"
        '
        'lblColon12
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance37
        Me.lblColon12.Location = New System.Drawing.Point(112, 64)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(8, 24)
        Me.lblColon12.TabIndex = 104
        Me.lblColon12.Text = "："
        '
        'lblSeizouGyoZentaiRyoritsu
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblSeizouGyoZentaiRyoritsu.Appearance = Appearance38
        Me.lblSeizouGyoZentaiRyoritsu.JustifyFull = True
        Me.lblSeizouGyoZentaiRyoritsu.Location = New System.Drawing.Point(8, 64)
        Me.lblSeizouGyoZentaiRyoritsu.Name = "lblSeizouGyoZentaiRyoritsu"
        Me.lblSeizouGyoZentaiRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblSeizouGyoZentaiRyoritsu.TabIndex = 103
        Me.lblSeizouGyoZentaiRyoritsu.Text = "事業所料率"
        '
        'txtSeizouGyoZentaiRyoritsu
        '
        Me.txtSeizouGyoZentaiRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeizouGyoZentaiRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtSeizouGyoZentaiRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtSeizouGyoZentaiRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtSeizouGyoZentaiRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSeizouGyoZentaiRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeizouGyoZentaiRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSeizouGyoZentaiRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSeizouGyoZentaiRyoritsu.Location = New System.Drawing.Point(128, 64)
        Me.txtSeizouGyoZentaiRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtSeizouGyoZentaiRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeizouGyoZentaiRyoritsu.Name = "txtSeizouGyoZentaiRyoritsu"
        Me.txtSeizouGyoZentaiRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSeizouGyoZentaiRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtSeizouGyoZentaiRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeizouGyoZentaiRyoritsu.TabIndex = 12
        Me.txtSeizouGyoZentaiRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtSeizouGyoZentaiRyoritsu.Value = Nothing
        '
        'lblSen8
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblSen8.Appearance = Appearance39
        Me.lblSen8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen8.JustifyFull = True
        Me.lblSen8.Location = New System.Drawing.Point(216, 32)
        Me.lblSen8.Name = "lblSen8"
        Me.lblSen8.Size = New System.Drawing.Size(40, 24)
        Me.lblSen8.TabIndex = 101
        Me.lblSen8.Text = "/1000"
        '
        'lblColon11
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance40
        Me.lblColon11.Location = New System.Drawing.Point(112, 32)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(8, 24)
        Me.lblColon11.TabIndex = 4
        Me.lblColon11.Text = "："
        '
        'lblSeizouGyoRyoritsu
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblSeizouGyoRyoritsu.Appearance = Appearance41
        Me.lblSeizouGyoRyoritsu.JustifyFull = True
        Me.lblSeizouGyoRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblSeizouGyoRyoritsu.Name = "lblSeizouGyoRyoritsu"
        Me.lblSeizouGyoRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblSeizouGyoRyoritsu.TabIndex = 3
        Me.lblSeizouGyoRyoritsu.Text = "従業員料率"
        '
        'txtSeizouGyoRyoritsu
        '
        Me.txtSeizouGyoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeizouGyoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtSeizouGyoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtSeizouGyoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtSeizouGyoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSeizouGyoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeizouGyoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSeizouGyoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtSeizouGyoRyoritsu.Location = New System.Drawing.Point(128, 32)
        Me.txtSeizouGyoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtSeizouGyoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeizouGyoRyoritsu.Name = "txtSeizouGyoRyoritsu"
        Me.txtSeizouGyoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtSeizouGyoRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtSeizouGyoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeizouGyoRyoritsu.TabIndex = 11
        Me.txtSeizouGyoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtSeizouGyoRyoritsu.Value = Nothing
        '
        'gpbIpanJimusyo
        '
        Me.gpbIpanJimusyo.Controls.Add(Me.lblSen7)
        Me.gpbIpanJimusyo.Controls.Add(Me.lblColon10)
        Me.gpbIpanJimusyo.Controls.Add(Me.lblIpanJimusyoZentaiRyoritsu)
        Me.gpbIpanJimusyo.Controls.Add(Me.txtIpanJimusyoZentaiRyoritsu)
        Me.gpbIpanJimusyo.Controls.Add(Me.lblSen6)
        Me.gpbIpanJimusyo.Controls.Add(Me.lblColon9)
        Me.gpbIpanJimusyo.Controls.Add(Me.lblIpanJimusyoRyoritsu)
        Me.gpbIpanJimusyo.Controls.Add(Me.txtIpanJimusyoRyoritsu)
        Me.gpbIpanJimusyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance49.ForeColor = System.Drawing.Color.Blue
        Me.gpbIpanJimusyo.HeaderAppearance = Appearance49
        Me.gpbIpanJimusyo.Location = New System.Drawing.Point(8, 46)
        Me.gpbIpanJimusyo.Name = "gpbIpanJimusyo"
        Me.gpbIpanJimusyo.Size = New System.Drawing.Size(264, 104)
        Me.gpbIpanJimusyo.TabIndex = 9
        Me.gpbIpanJimusyo.Text = "一般事業"
        '
        'lblSen7
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblSen7.Appearance = Appearance50
        Me.lblSen7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen7.JustifyFull = True
        Me.lblSen7.Location = New System.Drawing.Point(216, 64)
        Me.lblSen7.Name = "lblSen7"
        Me.lblSen7.Size = New System.Drawing.Size(40, 24)
        Me.lblSen7.TabIndex = 105
        Me.lblSen7.Text = "/1000"
        '
        'lblColon10
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance43
        Me.lblColon10.Location = New System.Drawing.Point(112, 64)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(8, 24)
        Me.lblColon10.TabIndex = 104
        Me.lblColon10.Text = "："
        '
        'lblIpanJimusyoZentaiRyoritsu
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblIpanJimusyoZentaiRyoritsu.Appearance = Appearance42
        Me.lblIpanJimusyoZentaiRyoritsu.JustifyFull = True
        Me.lblIpanJimusyoZentaiRyoritsu.Location = New System.Drawing.Point(8, 64)
        Me.lblIpanJimusyoZentaiRyoritsu.Name = "lblIpanJimusyoZentaiRyoritsu"
        Me.lblIpanJimusyoZentaiRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblIpanJimusyoZentaiRyoritsu.TabIndex = 103
        Me.lblIpanJimusyoZentaiRyoritsu.Text = "事業所料率"
        '
        'txtIpanJimusyoZentaiRyoritsu
        '
        Me.txtIpanJimusyoZentaiRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIpanJimusyoZentaiRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtIpanJimusyoZentaiRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtIpanJimusyoZentaiRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIpanJimusyoZentaiRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIpanJimusyoZentaiRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIpanJimusyoZentaiRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtIpanJimusyoZentaiRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIpanJimusyoZentaiRyoritsu.Location = New System.Drawing.Point(128, 64)
        Me.txtIpanJimusyoZentaiRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtIpanJimusyoZentaiRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIpanJimusyoZentaiRyoritsu.Name = "txtIpanJimusyoZentaiRyoritsu"
        Me.txtIpanJimusyoZentaiRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtIpanJimusyoZentaiRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtIpanJimusyoZentaiRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIpanJimusyoZentaiRyoritsu.TabIndex = 10
        Me.txtIpanJimusyoZentaiRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtIpanJimusyoZentaiRyoritsu.Value = Nothing
        '
        'lblSen6
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblSen6.Appearance = Appearance51
        Me.lblSen6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen6.JustifyFull = True
        Me.lblSen6.Location = New System.Drawing.Point(216, 32)
        Me.lblSen6.Name = "lblSen6"
        Me.lblSen6.Size = New System.Drawing.Size(40, 24)
        Me.lblSen6.TabIndex = 101
        Me.lblSen6.Text = "/1000"
        '
        'lblColon9
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance44
        Me.lblColon9.Location = New System.Drawing.Point(112, 32)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(8, 24)
        Me.lblColon9.TabIndex = 4
        Me.lblColon9.Text = "："
        '
        'lblIpanJimusyoRyoritsu
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblIpanJimusyoRyoritsu.Appearance = Appearance15
        Me.lblIpanJimusyoRyoritsu.JustifyFull = True
        Me.lblIpanJimusyoRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblIpanJimusyoRyoritsu.Name = "lblIpanJimusyoRyoritsu"
        Me.lblIpanJimusyoRyoritsu.Size = New System.Drawing.Size(104, 24)
        Me.lblIpanJimusyoRyoritsu.TabIndex = 3
        Me.lblIpanJimusyoRyoritsu.Text = "従業員料率"
        '
        'txtIpanJimusyoRyoritsu
        '
        Me.txtIpanJimusyoRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIpanJimusyoRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtIpanJimusyoRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtIpanJimusyoRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtIpanJimusyoRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIpanJimusyoRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIpanJimusyoRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtIpanJimusyoRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtIpanJimusyoRyoritsu.Location = New System.Drawing.Point(128, 32)
        Me.txtIpanJimusyoRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtIpanJimusyoRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtIpanJimusyoRyoritsu.Name = "txtIpanJimusyoRyoritsu"
        Me.txtIpanJimusyoRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtIpanJimusyoRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtIpanJimusyoRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtIpanJimusyoRyoritsu.TabIndex = 9
        Me.txtIpanJimusyoRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtIpanJimusyoRyoritsu.Value = Nothing
        '
        'gpbKosodateShienkin
        '
        Me.gpbKosodateShienkin.Controls.Add(Me.lblKosodateInfo)
        Me.gpbKosodateShienkin.Controls.Add(Me.lblSen12)
        Me.gpbKosodateShienkin.Controls.Add(Me.lblColon15)
        Me.gpbKosodateShienkin.Controls.Add(Me.lblKosodateRyoritsu)
        Me.gpbKosodateShienkin.Controls.Add(Me.txtKosodateRyoritsu)
        Me.gpbKosodateShienkin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance46.ForeColor = System.Drawing.Color.Blue
        Me.gpbKosodateShienkin.HeaderAppearance = Appearance46
        Me.gpbKosodateShienkin.Location = New System.Drawing.Point(8, 381)
        Me.gpbKosodateShienkin.Name = "gpbKosodateShienkin"
        Me.gpbKosodateShienkin.Size = New System.Drawing.Size(272, 98)
        Me.gpbKosodateShienkin.TabIndex = 15
        Me.gpbKosodateShienkin.Text = "子ども・子育て支援金"
        '
        'lblKosodateInfo
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKosodateInfo.Appearance = Appearance17
        Me.lblKosodateInfo.JustifyFull = True
        Me.lblKosodateInfo.Location = New System.Drawing.Point(8, 65)
        Me.lblKosodateInfo.Name = "lblKosodateInfo"
        Me.lblKosodateInfo.Size = New System.Drawing.Size(189, 24)
        Me.lblKosodateInfo.TabIndex = 102
        Me.lblKosodateInfo.Text = "※顧問先別の料率に引用可能"
        '
        'lblSen12
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblSen12.Appearance = Appearance52
        Me.lblSen12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSen12.JustifyFull = True
        Me.lblSen12.Location = New System.Drawing.Point(224, 32)
        Me.lblSen12.Name = "lblSen12"
        Me.lblSen12.Size = New System.Drawing.Size(40, 24)
        Me.lblSen12.TabIndex = 101
        Me.lblSen12.Text = "/1000"
        '
        'lblColon15
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = Appearance53
        Me.lblColon15.Location = New System.Drawing.Point(120, 32)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(8, 24)
        Me.lblColon15.TabIndex = 4
        Me.lblColon15.Text = "："
        '
        'lblKosodateRyoritsu
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblKosodateRyoritsu.Appearance = Appearance54
        Me.lblKosodateRyoritsu.JustifyFull = True
        Me.lblKosodateRyoritsu.Location = New System.Drawing.Point(8, 32)
        Me.lblKosodateRyoritsu.Name = "lblKosodateRyoritsu"
        Me.lblKosodateRyoritsu.Size = New System.Drawing.Size(112, 24)
        Me.lblKosodateRyoritsu.TabIndex = 3
        Me.lblKosodateRyoritsu.Text = "支援金率"
        '
        'txtKosodateRyoritsu
        '
        Me.txtKosodateRyoritsu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKosodateRyoritsu.ClearAction = GrapeCity.Win.Input.ClearAction.SetToNullValue
        Me.txtKosodateRyoritsu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Office
        Me.txtKosodateRyoritsu.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtKosodateRyoritsu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKosodateRyoritsu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKosodateRyoritsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKosodateRyoritsu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##0.000", "", "", "-", "", "0", "")
        Me.txtKosodateRyoritsu.Location = New System.Drawing.Point(136, 32)
        Me.txtKosodateRyoritsu.MaxValue = New Decimal(New Integer() {999999, 0, 0, 196608})
        Me.txtKosodateRyoritsu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKosodateRyoritsu.Name = "txtKosodateRyoritsu"
        Me.txtKosodateRyoritsu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.Calculator, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKosodateRyoritsu.Size = New System.Drawing.Size(80, 24)
        Me.txtKosodateRyoritsu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKosodateRyoritsu.TabIndex = 15
        Me.txtKosodateRyoritsu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.txtKosodateRyoritsu.Value = Nothing
        '
        'frmNkyZeiritsuShahoInfo
        '
        Me.Controls.Add(Me.gpbKosodateShienkin)
        Me.Controls.Add(Me.gpbRodoHoken)
        Me.Controls.Add(Me.gppKikin)
        Me.Controls.Add(Me.gpbKounenHoken)
        Me.Controls.Add(Me.gpbKenkoHoken)
        Me.Controls.Add(Me.lblZeiritsuOtsuShoyoInfo)
        Me.Name = "frmNkyZeiritsuShahoInfo"
        Me.Controls.SetChildIndex(Me.lblZeiritsuOtsuShoyoInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbKenkoHoken, 0)
        Me.Controls.SetChildIndex(Me.gpbKounenHoken, 0)
        Me.Controls.SetChildIndex(Me.gppKikin, 0)
        Me.Controls.SetChildIndex(Me.gpbRodoHoken, 0)
        Me.Controls.SetChildIndex(Me.gpbKosodateShienkin, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbKenkoHoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKenkoHoken.ResumeLayout(False)
        CType(Me.txtKenpoShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKaigoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenpoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKounenHoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKounenHoken.ResumeLayout(False)
        CType(Me.txtKounenShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKonaiinRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKounenRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gppKikin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gppKikin.ResumeLayout(False)
        CType(Me.txtKikinShoyoJyogen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKikinRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbRodoHoken, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRodoHoken.ResumeLayout(False)
        CType(Me.gpbKenSetuGyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKenSetuGyo.ResumeLayout(False)
        CType(Me.txtKenSetuGyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKenSetuGyoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSeizouGyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSeizouGyo.ResumeLayout(False)
        CType(Me.txtSeizouGyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSeizouGyoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbIpanJimusyo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbIpanJimusyo.ResumeLayout(False)
        CType(Me.txtIpanJimusyoZentaiRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIpanJimusyoRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKosodateShienkin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKosodateShienkin.ResumeLayout(False)
        CType(Me.txtKosodateRyoritsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class

Imports Jalnorex.Ixvorio.Framework.UI
Imports Infragistics.Win

Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.optJikanKbn1.Size = New System.Drawing.Size(128, 24)
        Me.optJikanKbn1.TabIndex = 2
        Me.optJikanKbn1.Text = "所定労働日数"
        Me.optJikanKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optJikanKbn2.Location = New System.Drawing.Point(136, 0)
        Me.optJikanKbn2.Name = "optJikanKbn2"
        Me.optJikanKbn2.Size = New System.Drawing.Size(104, 24)
        Me.optJikanKbn2.TabIndex = 2
        Me.optJikanKbn2.Text = "所定休日数"
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblShoteiRoudouTimeCount.Appearance = Appearance33
        Me.lblShoteiRoudouTimeCount.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoteiRoudouTimeCount.JustifyFull = True
        Me.lblShoteiRoudouTimeCount.Location = New System.Drawing.Point(5, 350)
        Me.lblShoteiRoudouTimeCount.Name = "lblShoteiRoudouTimeCount"
        Me.lblShoteiRoudouTimeCount.Size = New System.Drawing.Size(152, 24)
        Me.lblShoteiRoudouTimeCount.TabIndex = 1652
        Me.lblShoteiRoudouTimeCount.Text = "一ヶ月平均所定労働時間"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblTime2.Appearance = Appearance41
        Me.lblTime2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTime2.JustifyFull = True
        Me.lblTime2.Location = New System.Drawing.Point(253, 350)
        Me.lblTime2.Name = "lblTime2"
        Me.lblTime2.Size = New System.Drawing.Size(32, 24)
        Me.lblTime2.TabIndex = 1660
        Me.lblTime2.Text = "時間"
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblDay18.Appearance = Appearance49
        Me.lblDay18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay18.JustifyFull = True
        Me.lblDay18.Location = New System.Drawing.Point(253, 322)
        Me.lblDay18.Name = "lblDay18"
        Me.lblDay18.Size = New System.Drawing.Size(16, 24)
        Me.lblDay18.TabIndex = 1659
        Me.lblDay18.Text = "日"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance47
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(165, 350)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1658
        Me.lblColon4.Text = "："
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance48
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(165, 322)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1657
        Me.lblColon3.Text = "："
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblShoteiRoudouDayCount.Appearance = Appearance50
        Me.lblShoteiRoudouDayCount.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoteiRoudouDayCount.JustifyFull = True
        Me.lblShoteiRoudouDayCount.Location = New System.Drawing.Point(5, 322)
        Me.lblShoteiRoudouDayCount.Name = "lblShoteiRoudouDayCount"
        Me.lblShoteiRoudouDayCount.Size = New System.Drawing.Size(152, 24)
        Me.lblShoteiRoudouDayCount.TabIndex = 1651
        Me.lblShoteiRoudouDayCount.Text = "一ヶ月平均所定労働日数"
        Me.txtShoteiRoudouDayCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoteiRoudouDayCount.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouDayCount.ClearAction = GrapeCity.Win.Input.ClearAction.ZeroReset
        Me.txtShoteiRoudouDayCount.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShoteiRoudouDayCount.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouDayCount.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouDayCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoteiRoudouDayCount.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouDayCount.Location = New System.Drawing.Point(189, 322)
        Me.txtShoteiRoudouDayCount.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtShoteiRoudouDayCount.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouDayCount.Name = "txtShoteiRoudouDayCount"
        Me.txtShoteiRoudouDayCount.ReadOnly = True
        Me.txtShoteiRoudouDayCount.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoteiRoudouDayCount.Size = New System.Drawing.Size(56, 24)
        Me.txtShoteiRoudouDayCount.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouDayCount.TabIndex = 4
        Me.txtShoteiRoudouDayCount.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoteiRoudouDayCount.Value = Nothing
        Me.txtShoteiRoudouTimeCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShoteiRoudouTimeCount.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouTimeCount.ClearAction = GrapeCity.Win.Input.ClearAction.ZeroReset
        Me.txtShoteiRoudouTimeCount.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShoteiRoudouTimeCount.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouTimeCount.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouTimeCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoteiRoudouTimeCount.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouTimeCount.Location = New System.Drawing.Point(189, 350)
        Me.txtShoteiRoudouTimeCount.MaxValue = New Decimal(New Integer() {744, 0, 0, 0})
        Me.txtShoteiRoudouTimeCount.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouTimeCount.Name = "txtShoteiRoudouTimeCount"
        Me.txtShoteiRoudouTimeCount.ReadOnly = True
        Me.txtShoteiRoudouTimeCount.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtShoteiRoudouTimeCount.Size = New System.Drawing.Size(56, 24)
        Me.txtShoteiRoudouTimeCount.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Near, False, GrapeCity.Win.Input.Visibility.Hidden, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouTimeCount.TabIndex = 5
        Me.txtShoteiRoudouTimeCount.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoteiRoudouTimeCount.Value = Nothing
        Appearance51.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(189, Byte), Integer))
        Appearance51.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.mstKoyouKbn.ActiveTabAppearance = Appearance51
        Me.mstKoyouKbn.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn1)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn2)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn3)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn4)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn5)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn6)
        Me.mstKoyouKbn.Controls.Add(Me.tpcKoyouKbn7)
        Me.mstKoyouKbn.Location = New System.Drawing.Point(7, 52)
        Me.mstKoyouKbn.Name = "mstKoyouKbn"
        Me.mstKoyouKbn.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.mstKoyouKbn.Size = New System.Drawing.Size(420, 410)
        Me.mstKoyouKbn.TabIndex = 2
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        UltraTab1.Appearance = Appearance4
        UltraTab1.FixedWidth = 64
        UltraTab1.TabPage = Me.tpcKoyouKbn1
        UltraTab1.Text = "日給月給"
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        UltraTab2.Appearance = Appearance6
        UltraTab2.FixedWidth = 64
        UltraTab2.TabPage = Me.tpcKoyouKbn2
        UltraTab2.Text = "日給"
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        UltraTab3.Appearance = Appearance9
        UltraTab3.FixedWidth = 64
        UltraTab3.TabPage = Me.tpcKoyouKbn3
        UltraTab3.Text = "時給"
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        UltraTab4.Appearance = Appearance12
        UltraTab4.FixedWidth = 64
        UltraTab4.TabPage = Me.tpcKoyouKbn4
        UltraTab4.Text = "パート"
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        UltraTab5.Appearance = Appearance15
        UltraTab5.FixedWidth = 64
        UltraTab5.TabPage = Me.tpcKoyouKbn5
        UltraTab5.Text = "タブ4"
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        UltraTab6.Appearance = Appearance20
        UltraTab6.FixedWidth = 64
        UltraTab6.TabPage = Me.tpcKoyouKbn6
        UltraTab6.Text = "タブ5"
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.White
        UltraTab7.Appearance = Appearance23
        UltraTab7.FixedWidth = 64
        UltraTab7.TabPage = Me.tpcKoyouKbn7
        UltraTab7.Text = "タブ6"
        Me.mstKoyouKbn.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.mstKoyouKbn.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(416, 384)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar17)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar16)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar15)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar14)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar13)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.btnCalendar1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblColon5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShoyoName5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth17)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay17)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiDay5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiMonth5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoName5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShoyoName4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth16)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay16)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiDay4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiMonth4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoName4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShoyoName3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth15)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay15)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiDay3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiMonth3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoName3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShoyoName2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth14)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay14)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiDay2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiMonth2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoName2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShoyoName1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth13)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay13)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiDay1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtShoyoShikyubiMonth1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.ShoyoShikyubi2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linShoyoShikyubi1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi16)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi15)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi14)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi13)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi12)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi11)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi10)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth5)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi9)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth4)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi8)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth3)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi7)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi2)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.linKyuyoShikyubi6)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblMonth1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblDay1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiDay1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.txtKyuyoShikyubiMonth1)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.cboShikyuKbn)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShikyuKbn)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoShikyubi)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblKyuyoShikyubi)
        Me.gpbKyuryoShikyubi.Controls.Add(Me.lblShoyoName1)
        Me.gpbKyuryoShikyubi.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance55.ForeColor = System.Drawing.Color.Blue
        Me.gpbKyuryoShikyubi.HeaderAppearance = Appearance55
        Me.gpbKyuryoShikyubi.Location = New System.Drawing.Point(464, 40)
        Me.gpbKyuryoShikyubi.Name = "gpbKyuryoShikyubi"
        Me.gpbKyuryoShikyubi.Size = New System.Drawing.Size(384, 472)
        Me.gpbKyuryoShikyubi.TabIndex = 2
        Me.gpbKyuryoShikyubi.Tag = ""
        Me.gpbKyuryoShikyubi.Text = "支給日情報"
        Me.btnCalendar17.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar17.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar17.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar17.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar17.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar17.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar17.Location = New System.Drawing.Point(348, 388)
        Me.btnCalendar17.Name = "btnCalendar17"
        Me.btnCalendar17.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar17.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar17.TabIndex = 56
        Me.btnCalendar17.TabStop = False
        Me.btnCalendar17.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar16.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar16.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar16.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar16.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar16.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar16.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar16.Location = New System.Drawing.Point(348, 312)
        Me.btnCalendar16.Name = "btnCalendar16"
        Me.btnCalendar16.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar16.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar16.TabIndex = 52
        Me.btnCalendar16.TabStop = False
        Me.btnCalendar16.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar15.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar15.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar15.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar15.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar15.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar15.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar15.Location = New System.Drawing.Point(348, 236)
        Me.btnCalendar15.Name = "btnCalendar15"
        Me.btnCalendar15.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar15.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar15.TabIndex = 48
        Me.btnCalendar15.TabStop = False
        Me.btnCalendar15.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar14.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar14.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar14.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar14.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar14.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar14.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar14.Location = New System.Drawing.Point(348, 156)
        Me.btnCalendar14.Name = "btnCalendar14"
        Me.btnCalendar14.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar14.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar14.TabIndex = 44
        Me.btnCalendar14.TabStop = False
        Me.btnCalendar14.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar13.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar13.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar13.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar13.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar13.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar13.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar13.Location = New System.Drawing.Point(348, 80)
        Me.btnCalendar13.Name = "btnCalendar13"
        Me.btnCalendar13.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar13.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar13.TabIndex = 40
        Me.btnCalendar13.TabStop = False
        Me.btnCalendar13.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar12.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar12.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar12.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar12.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar12.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar12.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar12.Location = New System.Drawing.Point(164, 432)
        Me.btnCalendar12.Name = "btnCalendar12"
        Me.btnCalendar12.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar12.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar12.TabIndex = 37
        Me.btnCalendar12.TabStop = False
        Me.btnCalendar12.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar11.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar11.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar11.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar11.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar11.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar11.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar11.Location = New System.Drawing.Point(164, 400)
        Me.btnCalendar11.Name = "btnCalendar11"
        Me.btnCalendar11.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.btnCalendar11.Size = New System.Drawing.Size(19, 20)
        Me.btnCalendar11.TabIndex = 34
        Me.btnCalendar11.TabStop = False
        Me.btnCalendar11.Value = New GrapeCity.Win.Input.DateTimeEx(New Date(2009, 9, 17, 19, 21, 23, 578))
        Me.btnCalendar10.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnCalendar10.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnCalendar10.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnCalendar10.DropDownCalendar.Size = New System.Drawing.Size(172, 173)
        Me.btnCalendar10.DropDownCalendar.UseHeaderFormat = True
        Me.btnCalendar10.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnCalendar10.Location = New System.Drawing.Point(164, 368)
        Me.btnCalendar10.Name = "btnCalendar10"
        Me.btnCalendar10.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
    End Sub

End Class

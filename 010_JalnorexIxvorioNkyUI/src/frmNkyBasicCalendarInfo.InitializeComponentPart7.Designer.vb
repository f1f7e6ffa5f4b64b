Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim appearance As New Infragistics.Win.Appearance
        Dim appearance2 As New Infragistics.Win.Appearance
        Dim appearance3 As New Infragistics.Win.Appearance
        Dim appearance4 As New Infragistics.Win.Appearance
        Dim appearance5 As New Infragistics.Win.Appearance
        Dim appearance6 As New Infragistics.Win.Appearance
        Dim appearance7 As New Infragistics.Win.Appearance
        '
        'linKyuyoShikyubi6
        '
        Me.linKyuyoShikyubi6.Location = New System.Drawing.Point(16, 104)
        Me.linKyuyoShikyubi6.Name = "linKyuyoShikyubi6"
        Me.linKyuyoShikyubi6.Size = New System.Drawing.Size(176, 1)
        Me.linKyuyoShikyubi6.TabIndex = 1656
        Me.linKyuyoShikyubi6.TabStop = False
        '
        'lblMonth1
        '
        appearance.TextVAlignAsString = "Middle"
        Me.lblMonth1.Appearance = appearance
        Me.lblMonth1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMonth1.JustifyFull = True
        Me.lblMonth1.Location = New System.Drawing.Point(96, 80)
        Me.lblMonth1.Name = "lblMonth1"
        Me.lblMonth1.Size = New System.Drawing.Size(16, 20)
        Me.lblMonth1.TabIndex = 1452
        Me.lblMonth1.Text = "月"
        '
        'lblDay1
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.lblDay1.Appearance = appearance2
        Me.lblDay1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblDay1.JustifyFull = True
        Me.lblDay1.Location = New System.Drawing.Point(144, 80)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(16, 20)
        Me.lblDay1.TabIndex = 1451
        Me.lblDay1.Text = "日"
        '
        'txtKyuyoShikyubiDay1
        '
        Me.txtKyuyoShikyubiDay1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay1.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtKyuyoShikyubiDay1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[True]
        Me.txtKyuyoShikyubiDay1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiDay1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Disable, False, GrapeCity.Win.Input.Visibility.Show, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiDay1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiDay1.Location = New System.Drawing.Point(112, 80)
        Me.txtKyuyoShikyubiDay1.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtKyuyoShikyubiDay1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiDay1.Name = "txtKyuyoShikyubiDay1"
        Me.txtKyuyoShikyubiDay1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.EnterNextControl, GrapeCity.Win.Input.KeyActions.EnterPreviousControl})
        Me.txtKyuyoShikyubiDay1.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiDay1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Disable, False, GrapeCity.Win.Input.Visibility.Show, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiDay1.TabIndex = 3
        Me.txtKyuyoShikyubiDay1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiDay1.Value = Nothing
        '
        'txtKyuyoShikyubiMonth1
        '
        Me.txtKyuyoShikyubiMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtKyuyoShikyubiMonth1.ControlEffect = GrapeCity.Win.Input.ControlEffect.[True]
        Me.txtKyuyoShikyubiMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtKyuyoShikyubiMonth1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Disable, False, GrapeCity.Win.Input.Visibility.Show, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyuyoShikyubiMonth1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtKyuyoShikyubiMonth1.Location = New System.Drawing.Point(64, 80)
        Me.txtKyuyoShikyubiMonth1.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoShikyubiMonth1.Name = "txtKyuyoShikyubiMonth1"
        Me.txtKyuyoShikyubiMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.ControlSpace, GrapeCity.Win.Input.KeyActions.EnterNextControl, GrapeCity.Win.Input.KeyActions.EnterPreviousControl})
        Me.txtKyuyoShikyubiMonth1.Size = New System.Drawing.Size(32, 20)
        Me.txtKyuyoShikyubiMonth1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Disable, False, GrapeCity.Win.Input.Visibility.Show, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoShikyubiMonth1.TabIndex = 2
        Me.txtKyuyoShikyubiMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKyuyoShikyubiMonth1.Value = Nothing
        '
        'cboShikyuKbn
        '
        Me.cboShikyuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.[True]
        Me.cboShikyuKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShikyuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShikyuKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShikyuKbn.Location = New System.Drawing.Point(112, 24)
        Me.cboShikyuKbn.Name = "cboShikyuKbn"
        Me.cboShikyuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.EnterNextControl, GrapeCity.Win.Input.KeyActions.EnterPreviousControl})
        Me.cboShikyuKbn.Size = New System.Drawing.Size(88, 24)
        Me.cboShikyuKbn.TabIndex = 1
        Me.cboShikyuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboShikyuKbn.Value = ""
        '
        'lblShikyuKbn
        '
        appearance3.TextVAlignAsString = "Middle"
        Me.lblShikyuKbn.Appearance = appearance3
        Me.lblShikyuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyuKbn.JustifyFull = True
        Me.lblShikyuKbn.Location = New System.Drawing.Point(16, 24)
        Me.lblShikyuKbn.Name = "lblShikyuKbn"
        Me.lblShikyuKbn.Size = New System.Drawing.Size(64, 24)
        Me.lblShikyuKbn.TabIndex = 1448
        Me.lblShikyuKbn.Text = "支給区分"
        '
        'lblShoyoShikyubi
        '
        appearance4.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyubi.Appearance = appearance4
        Me.lblShoyoShikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoShikyubi.JustifyFull = True
        Me.lblShoyoShikyubi.Location = New System.Drawing.Point(200, 48)
        Me.lblShoyoShikyubi.Name = "lblShoyoShikyubi"
        Me.lblShoyoShikyubi.Size = New System.Drawing.Size(104, 24)
        Me.lblShoyoShikyubi.TabIndex = 1447
        Me.lblShoyoShikyubi.Text = "賞与支給日情報"
        '
        'lblKyuyoShikyubi
        '
        appearance5.TextVAlignAsString = "Middle"
        Me.lblKyuyoShikyubi.Appearance = appearance5
        Me.lblKyuyoShikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyuyoShikyubi.JustifyFull = True
        Me.lblKyuyoShikyubi.Location = New System.Drawing.Point(16, 48)
        Me.lblKyuyoShikyubi.Name = "lblKyuyoShikyubi"
        Me.lblKyuyoShikyubi.Size = New System.Drawing.Size(104, 24)
        Me.lblKyuyoShikyubi.TabIndex = 1446
        Me.lblKyuyoShikyubi.Text = "給与支給日情報"
        '
        'lblShoyoName1
        '
        appearance6.TextVAlignAsString = "Middle"
        Me.lblShoyoName1.Appearance = appearance6
        Me.lblShoyoName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoName1.Location = New System.Drawing.Point(248, 100)
        Me.lblShoyoName1.Name = "lblShoyoName1"
        Me.lblShoyoName1.Size = New System.Drawing.Size(72, 24)
        Me.lblShoyoName1.TabIndex = 1766
        Me.lblShoyoName1.Text = "支給名称"
        '
        'lblShikyubiCaution
        '
        appearance7.ForeColor = System.Drawing.Color.Red
        Me.lblShikyubiCaution.Appearance = appearance7
        Me.lblShikyubiCaution.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShikyubiCaution.Location = New System.Drawing.Point(552, 3)
        Me.lblShikyubiCaution.Name = "lblShikyubiCaution"
        Me.lblShikyubiCaution.Size = New System.Drawing.Size(293, 39)
        Me.lblShikyubiCaution.TabIndex = 1447
        Me.lblShikyubiCaution.Text = "支給日が未設定の支給区分があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "支給区分を切り替えて支給日を入力するか【基本" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "情報】で使用しない支給区分を削除してください。"
        '
        'frmNkyBasicCalendarInfo
        '
        Me.Controls.Add(Me.gpbKyuryoShikyubi)
        Me.Controls.Add(Me.gpbCalender)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Controls.Add(Me.lblShikyubiCaution)
        Me.Name = "frmNkyBasicCalendarInfo"
        Me.Controls.SetChildIndex(Me.lblShikyubiCaution, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.gpbCalender, 0)
        Me.Controls.SetChildIndex(Me.gpbKyuryoShikyubi, 0)
        Me.tpcKoyouKbn1.ResumeLayout(False)
        Me.tpcKoyouKbn2.ResumeLayout(False)
        Me.tpcKoyouKbn3.ResumeLayout(False)
        Me.tpcKoyouKbn4.ResumeLayout(False)
        Me.tpcKoyouKbn5.ResumeLayout(False)
        Me.tpcKoyouKbn6.ResumeLayout(False)
        Me.tpcKoyouKbn7.ResumeLayout(False)
        CType(Me.gpbCalender, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCalender.ResumeLayout(False)
        CType(Me.gpbCalenderInputKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCalenderInputKbn.ResumeLayout(False)
        Me.pnlCalender.ResumeLayout(False)
        Me.dgdCalender.ResumeLayout(False)
        CType(Me.shtCalender, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoteiRoudouTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.txtShoteiRoudouDayCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoteiRoudouTimeCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mstKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mstKoyouKbn.ResumeLayout(False)
        CType(Me.gpbKyuryoShikyubi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKyuryoShikyubi.ResumeLayout(False)
        CType(Me.btnCalendar17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCalendar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiMonth5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiMonth4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiMonth3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShoyoName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShoyoShikyubiMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKyuyoShikyubiMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class

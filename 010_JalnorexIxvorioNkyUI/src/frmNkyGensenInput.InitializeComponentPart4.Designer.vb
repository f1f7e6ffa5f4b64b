Partial Class frmNkyGensenInput
    Inherits frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'コード エディターを使用して変更できます。
    'デザイナー エディターを使用して、このプロシージャは変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        'txtJutakuKariireKinTokubetsuKojo
        '
        Me.txtJutakuKariireKinTokubetsuKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinTokubetsuKojo.Location = New System.Drawing.Point(738, 206)
        Me.txtJutakuKariireKinTokubetsuKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtJutakuKariireKinTokubetsuKojo.Name = "txtJutakuKariireKinTokubetsuKojo"
        Me.txtJutakuKariireKinTokubetsuKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtJutakuKariireKinTokubetsuKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtJutakuKariireKinTokubetsuKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojo.TabIndex = 27
        Me.txtJutakuKariireKinTokubetsuKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJutakuKariireKinTokubetsuKojo.Value = Nothing
        '
        'lblYen9
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblYen9.Appearance = Appearance61
        Me.lblYen9.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen9.Location = New System.Drawing.Point(878, 178)
        Me.lblYen9.Name = "lblYen9"
        Me.lblYen9.Size = New System.Drawing.Size(20, 20)
        Me.lblYen9.TabIndex = 598
        Me.lblYen9.Text = "円"
        '
        'lblYen8
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblYen8.Appearance = Appearance62
        Me.lblYen8.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen8.Location = New System.Drawing.Point(654, 178)
        Me.lblYen8.Name = "lblYen8"
        Me.lblYen8.Size = New System.Drawing.Size(20, 20)
        Me.lblYen8.TabIndex = 597
        Me.lblYen8.Text = "円"
        '
        'txtJishinHokenKojo
        '
        Me.txtJishinHokenKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJishinHokenKojo.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtJishinHokenKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJishinHokenKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJishinHokenKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJishinHokenKojo.Location = New System.Drawing.Point(510, 206)
        Me.txtJishinHokenKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtJishinHokenKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtJishinHokenKojo.Name = "txtJishinHokenKojo"
        Me.txtJishinHokenKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtJishinHokenKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtJishinHokenKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJishinHokenKojo.TabIndex = 26
        Me.txtJishinHokenKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJishinHokenKojo.Value = Nothing
        '
        'lblYen7
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblYen7.Appearance = Appearance63
        Me.lblYen7.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen7.Location = New System.Drawing.Point(429, 178)
        Me.lblYen7.Name = "lblYen7"
        Me.lblYen7.Size = New System.Drawing.Size(20, 20)
        Me.lblYen7.TabIndex = 595
        Me.lblYen7.Text = "円"
        '
        'txtSeimeiHokenKojo
        '
        Me.txtSeimeiHokenKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeimeiHokenKojo.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtSeimeiHokenKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenKojo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenKojo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenKojo.Location = New System.Drawing.Point(292, 206)
        Me.txtSeimeiHokenKojo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtSeimeiHokenKojo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtSeimeiHokenKojo.Name = "txtSeimeiHokenKojo"
        Me.txtSeimeiHokenKojo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtSeimeiHokenKojo.Size = New System.Drawing.Size(100, 20)
        Me.txtSeimeiHokenKojo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenKojo.TabIndex = 25
        Me.txtSeimeiHokenKojo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSeimeiHokenKojo.Value = Nothing
        '
        'lblYen6
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblYen6.Appearance = Appearance64
        Me.lblYen6.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen6.Location = New System.Drawing.Point(204, 178)
        Me.lblYen6.Name = "lblYen6"
        Me.lblYen6.Size = New System.Drawing.Size(20, 20)
        Me.lblYen6.TabIndex = 593
        Me.lblYen6.Text = "円"
        '
        'txtShakaiHokenryo
        '
        Me.txtShakaiHokenryo.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShakaiHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtShakaiHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShakaiHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenryo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShakaiHokenryo.Location = New System.Drawing.Point(88, 206)
        Me.txtShakaiHokenryo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShakaiHokenryo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShakaiHokenryo.Name = "txtShakaiHokenryo"
        Me.txtShakaiHokenryo.ReadOnly = True
        Me.txtShakaiHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtShakaiHokenryo.Size = New System.Drawing.Size(100, 20)
        Me.txtShakaiHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenryo.TabIndex = 24
        Me.txtShakaiHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShakaiHokenryo.Value = Nothing
        '
        'JalnorexLine31
        '
        Me.JalnorexLine31.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine31.Location = New System.Drawing.Point(0, 177)
        Me.JalnorexLine31.Name = "JalnorexLine31"
        Me.JalnorexLine31.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine31.TabIndex = 590
        Me.JalnorexLine31.TabStop = False
        '
        'JalnorexLine30
        '
        Me.JalnorexLine30.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine30.Location = New System.Drawing.Point(675, 153)
        Me.JalnorexLine30.Name = "JalnorexLine30"
        Me.JalnorexLine30.Size = New System.Drawing.Size(1, 78)
        Me.JalnorexLine30.TabIndex = 589
        Me.JalnorexLine30.TabStop = False
        '
        'JalnorexLine29
        '
        Me.JalnorexLine29.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine29.Location = New System.Drawing.Point(225, 153)
        Me.JalnorexLine29.Name = "JalnorexLine29"
        Me.JalnorexLine29.Size = New System.Drawing.Size(1, 78)
        Me.JalnorexLine29.TabIndex = 588
        Me.JalnorexLine29.TabStop = False
        '
        'JalnorexLine28
        '
        Me.JalnorexLine28.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine28.Location = New System.Drawing.Point(450, 153)
        Me.JalnorexLine28.Name = "JalnorexLine28"
        Me.JalnorexLine28.Size = New System.Drawing.Size(1, 78)
        Me.JalnorexLine28.TabIndex = 587
        Me.JalnorexLine28.TabStop = False
        '
        'lblJutakuKariireKinTokubetsuKojo
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojo.Appearance = Appearance65
        Me.lblJutakuKariireKinTokubetsuKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojo.JustifyFull = True
        Me.lblJutakuKariireKinTokubetsuKojo.Location = New System.Drawing.Point(689, 157)
        Me.lblJutakuKariireKinTokubetsuKojo.Name = "lblJutakuKariireKinTokubetsuKojo"
        Me.lblJutakuKariireKinTokubetsuKojo.Size = New System.Drawing.Size(200, 20)
        Me.lblJutakuKariireKinTokubetsuKojo.TabIndex = 583
        Me.lblJutakuKariireKinTokubetsuKojo.Text = "住宅借入金等特別控除の額"
        '
        'lblJishinHokenKojo
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblJishinHokenKojo.Appearance = Appearance66
        Me.lblJishinHokenKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJishinHokenKojo.JustifyFull = True
        Me.lblJishinHokenKojo.Location = New System.Drawing.Point(471, 157)
        Me.lblJishinHokenKojo.Name = "lblJishinHokenKojo"
        Me.lblJishinHokenKojo.Size = New System.Drawing.Size(180, 20)
        Me.lblJishinHokenKojo.TabIndex = 584
        Me.lblJishinHokenKojo.Text = "地震保険料の控除額"
        '
        'lblSeimeiHokenKojo
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenKojo.Appearance = Appearance67
        Me.lblSeimeiHokenKojo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenKojo.JustifyFull = True
        Me.lblSeimeiHokenKojo.Location = New System.Drawing.Point(250, 157)
        Me.lblSeimeiHokenKojo.Name = "lblSeimeiHokenKojo"
        Me.lblSeimeiHokenKojo.Size = New System.Drawing.Size(180, 20)
        Me.lblSeimeiHokenKojo.TabIndex = 585
        Me.lblSeimeiHokenKojo.Text = "生命保険料の控除額"
        '
        'lblShakaiHokenryo
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblShakaiHokenryo.Appearance = Appearance68
        Me.lblShakaiHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShakaiHokenryo.JustifyFull = True
        Me.lblShakaiHokenryo.Location = New System.Drawing.Point(24, 157)
        Me.lblShakaiHokenryo.Name = "lblShakaiHokenryo"
        Me.lblShakaiHokenryo.Size = New System.Drawing.Size(180, 20)
        Me.lblShakaiHokenryo.TabIndex = 586
        Me.lblShakaiHokenryo.Text = "社会保険料等の金額"
        '
        'JalnorexLine26
        '
        Me.JalnorexLine26.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine26.Location = New System.Drawing.Point(751, 101)
        Me.JalnorexLine26.Name = "JalnorexLine26"
        Me.JalnorexLine26.Size = New System.Drawing.Size(1, 53)
        Me.JalnorexLine26.TabIndex = 581
        Me.JalnorexLine26.TabStop = False
        '
        'JalnorexLine25
        '
        Me.JalnorexLine25.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine25.Location = New System.Drawing.Point(656, 101)
        Me.JalnorexLine25.Name = "JalnorexLine25"
        Me.JalnorexLine25.Size = New System.Drawing.Size(156, 1)
        Me.JalnorexLine25.TabIndex = 580
        Me.JalnorexLine25.TabStop = False
        '
        'JalnorexLine24
        '
        Me.JalnorexLine24.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine24.Location = New System.Drawing.Point(811, 78)
        Me.JalnorexLine24.Name = "JalnorexLine24"
        Me.JalnorexLine24.Size = New System.Drawing.Size(1, 76)
        Me.JalnorexLine24.TabIndex = 579
        Me.JalnorexLine24.TabStop = False
        '
        'JalnorexLine23
        '
        Me.JalnorexLine23.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine23.Location = New System.Drawing.Point(528, 122)
        Me.JalnorexLine23.Name = "JalnorexLine23"
        Me.JalnorexLine23.Size = New System.Drawing.Size(1, 32)
        Me.JalnorexLine23.TabIndex = 578
        Me.JalnorexLine23.TabStop = False
        '
        'JalnorexLine22
        '
        Me.JalnorexLine22.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine22.Location = New System.Drawing.Point(656, 78)
        Me.JalnorexLine22.Name = "JalnorexLine22"
        Me.JalnorexLine22.Size = New System.Drawing.Size(1, 76)
        Me.JalnorexLine22.TabIndex = 577
        Me.JalnorexLine22.TabStop = False
        '
        'JalnorexLine20
        '
        Me.JalnorexLine20.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine20.Location = New System.Drawing.Point(582, 78)
        Me.JalnorexLine20.Name = "JalnorexLine20"
        Me.JalnorexLine20.Size = New System.Drawing.Size(1, 76)
        Me.JalnorexLine20.TabIndex = 575
        Me.JalnorexLine20.TabStop = False
        '
        'JalnorexLine19
        '
        Me.JalnorexLine19.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine19.Location = New System.Drawing.Point(492, 101)
        Me.JalnorexLine19.Name = "JalnorexLine19"
        Me.JalnorexLine19.Size = New System.Drawing.Size(1, 53)
        Me.JalnorexLine19.TabIndex = 574
        Me.JalnorexLine19.TabStop = False
        '
        'JalnorexLine18
        '
        Me.JalnorexLine18.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine18.Location = New System.Drawing.Point(440, 122)
        Me.JalnorexLine18.Name = "JalnorexLine18"
        Me.JalnorexLine18.Size = New System.Drawing.Size(1, 32)
        Me.JalnorexLine18.TabIndex = 573
        Me.JalnorexLine18.TabStop = False
        '
        'JalnorexLine17
        '
        Me.JalnorexLine17.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine17.Location = New System.Drawing.Point(303, 122)
        Me.JalnorexLine17.Name = "JalnorexLine17"
        Me.JalnorexLine17.Size = New System.Drawing.Size(1, 32)
        Me.JalnorexLine17.TabIndex = 572
        Me.JalnorexLine17.TabStop = False
        '
        'JalnorexLine16
        '
        Me.JalnorexLine16.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine16.Location = New System.Drawing.Point(354, 101)
        Me.JalnorexLine16.Name = "JalnorexLine16"
        Me.JalnorexLine16.Size = New System.Drawing.Size(1, 53)
        Me.JalnorexLine16.TabIndex = 571
        Me.JalnorexLine16.TabStop = False
        '
        'JalnorexLine15
        '
        Me.JalnorexLine15.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine15.Location = New System.Drawing.Point(268, 78)
        Me.JalnorexLine15.Name = "JalnorexLine15"
        Me.JalnorexLine15.Size = New System.Drawing.Size(1, 76)
        Me.JalnorexLine15.TabIndex = 570
        Me.JalnorexLine15.TabStop = False
        '
        'JalnorexLine14
        '
        Me.JalnorexLine14.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine14.Location = New System.Drawing.Point(118, 78)
        Me.JalnorexLine14.Name = "JalnorexLine14"
        Me.JalnorexLine14.Size = New System.Drawing.Size(1, 76)
        Me.JalnorexLine14.TabIndex = 569
        Me.JalnorexLine14.TabStop = False
        '
        'JalnorexLine13
        '
        Me.JalnorexLine13.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine13.Location = New System.Drawing.Point(0, 153)
        Me.JalnorexLine13.Name = "JalnorexLine13"
        Me.JalnorexLine13.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine13.TabIndex = 568
        Me.JalnorexLine13.TabStop = False
        '
        'JalnorexLine12
        '
        Me.JalnorexLine12.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine12.Location = New System.Drawing.Point(268, 101)
        Me.JalnorexLine12.Name = "JalnorexLine12"
        Me.JalnorexLine12.Size = New System.Drawing.Size(315, 1)
        Me.JalnorexLine12.TabIndex = 567
        Me.JalnorexLine12.TabStop = False
        '
        'JalnorexLine11
        '
        Me.JalnorexLine11.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine11.Location = New System.Drawing.Point(0, 122)
        Me.JalnorexLine11.Name = "JalnorexLine11"
        Me.JalnorexLine11.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine11.TabIndex = 566
        Me.JalnorexLine11.TabStop = False
        '
        'lblYen5
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblYen5.Appearance = Appearance69
        Me.lblYen5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen5.Location = New System.Drawing.Point(247, 124)
        Me.lblYen5.Name = "lblYen5"
        Me.lblYen5.Size = New System.Drawing.Size(20, 20)
        Me.lblYen5.TabIndex = 565
        Me.lblYen5.Text = "円"
        '
        'JalnorexLine10
        '
        Me.JalnorexLine10.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine10.Location = New System.Drawing.Point(709, 0)
        Me.JalnorexLine10.Name = "JalnorexLine10"
        Me.JalnorexLine10.Size = New System.Drawing.Size(1, 79)
        Me.JalnorexLine10.TabIndex = 564
        Me.JalnorexLine10.TabStop = False
        '
        'JalnorexLine9
        '
        Me.JalnorexLine9.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine9.Location = New System.Drawing.Point(510, 0)
        Me.JalnorexLine9.Name = "JalnorexLine9"
        Me.JalnorexLine9.Size = New System.Drawing.Size(1, 79)
        Me.JalnorexLine9.TabIndex = 563
        Me.JalnorexLine9.TabStop = False
        '
        'JalnorexLine8
        '
        Me.JalnorexLine8.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine8.Location = New System.Drawing.Point(319, 0)
        Me.JalnorexLine8.Name = "JalnorexLine8"
        Me.JalnorexLine8.Size = New System.Drawing.Size(1, 79)
        Me.JalnorexLine8.TabIndex = 562
        Me.JalnorexLine8.TabStop = False
        '
        'JalnorexLine7
        '
        Me.JalnorexLine7.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Hirizontal
        Me.JalnorexLine7.Location = New System.Drawing.Point(0, 78)
        Me.JalnorexLine7.Name = "JalnorexLine7"
        Me.JalnorexLine7.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine7.TabIndex = 561
        Me.JalnorexLine7.TabStop = False
        '
        'JalnorexLine6
        '
        Me.JalnorexLine6.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Portrait
        Me.JalnorexLine6.Location = New System.Drawing.Point(141, 0)
        Me.JalnorexLine6.Name = "JalnorexLine6"
        Me.JalnorexLine6.Size = New System.Drawing.Size(1, 79)
        Me.JalnorexLine6.TabIndex = 560
        Me.JalnorexLine6.TabStop = False
        '
        'txtGensenChoshuZei
        '
        Me.txtGensenChoshuZei.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtGensenChoshuZei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGensenChoshuZei.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtGensenChoshuZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtGensenChoshuZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGensenChoshuZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtGensenChoshuZei.Location = New System.Drawing.Point(752, 54)
        Me.txtGensenChoshuZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtGensenChoshuZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtGensenChoshuZei.Name = "txtGensenChoshuZei"
        Me.txtGensenChoshuZei.ReadOnly = True
        Me.txtGensenChoshuZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtGensenChoshuZei.Size = New System.Drawing.Size(100, 20)
        Me.txtGensenChoshuZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGensenChoshuZei.TabIndex = 7
        Me.txtGensenChoshuZei.TabStop = False
        Me.txtGensenChoshuZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtGensenChoshuZei.Value = Nothing
        '
        'lblYen4
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblYen4.Appearance = Appearance70
        Me.lblYen4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen4.Location = New System.Drawing.Point(878, 26)
        Me.lblYen4.Name = "lblYen4"
        Me.lblYen4.Size = New System.Drawing.Size(20, 20)
        Me.lblYen4.TabIndex = 558
        Me.lblYen4.Text = "円"
        '
        'lblUchi2
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblUchi2.Appearance = Appearance71
        Me.lblUchi2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUchi2.Location = New System.Drawing.Point(714, 26)
        Me.lblUchi2.Name = "lblUchi2"
        Me.lblUchi2.Size = New System.Drawing.Size(20, 20)
        Me.lblUchi2.TabIndex = 557
        Me.lblUchi2.Text = "内"
        '
        'txtGensenChoshuZeiUchi
        '
        Me.txtGensenChoshuZeiUchi.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGensenChoshuZeiUchi.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtGensenChoshuZeiUchi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtGensenChoshuZeiUchi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGensenChoshuZeiUchi.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtGensenChoshuZeiUchi.Location = New System.Drawing.Point(752, 31)
        Me.txtGensenChoshuZeiUchi.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtGensenChoshuZeiUchi.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtGensenChoshuZeiUchi.Name = "txtGensenChoshuZeiUchi"
        Me.txtGensenChoshuZeiUchi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtGensenChoshuZeiUchi.Size = New System.Drawing.Size(100, 20)
        Me.txtGensenChoshuZeiUchi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGensenChoshuZeiUchi.TabIndex = 6
        Me.txtGensenChoshuZeiUchi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtGensenChoshuZeiUchi.Value = Nothing
        '
        'lblYen3
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblYen3.Appearance = Appearance72
        Me.lblYen3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen3.Location = New System.Drawing.Point(688, 26)
        Me.lblYen3.Name = "lblYen3"
        Me.lblYen3.Size = New System.Drawing.Size(20, 20)
        Me.lblYen3.TabIndex = 554
        Me.lblYen3.Text = "円"
        '
        'txtShotokuKojoTotal
        '
        Me.txtShotokuKojoTotal.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShotokuKojoTotal.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShotokuKojoTotal.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtShotokuKojoTotal.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShotokuKojoTotal.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShotokuKojoTotal.Format = New GrapeCity.Win.Input.NumberFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShotokuKojoTotal.Location = New System.Drawing.Point(558, 54)
        Me.txtShotokuKojoTotal.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShotokuKojoTotal.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShotokuKojoTotal.Name = "txtShotokuKojoTotal"
        Me.txtShotokuKojoTotal.ReadOnly = True
        Me.txtShotokuKojoTotal.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
        Me.txtShotokuKojoTotal.Size = New System.Drawing.Size(100, 20)
        Me.txtShotokuKojoTotal.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShotokuKojoTotal.TabIndex = 5
        Me.txtShotokuKojoTotal.TabStop = False
        Me.txtShotokuKojoTotal.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShotokuKojoTotal.Value = Nothing
        '
        'lblYen2
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblYen2.Appearance = Appearance73
        Me.lblYen2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen2.Location = New System.Drawing.Point(489, 26)
        Me.lblYen2.Name = "lblYen2"
        Me.lblYen2.Size = New System.Drawing.Size(20, 20)
        Me.lblYen2.TabIndex = 552
        Me.lblYen2.Text = "円"
        '
        'txtShotokuKojogoKingaku
        '
        Me.txtShotokuKojogoKingaku.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShotokuKojogoKingaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShotokuKojogoKingaku.ClearAction = GrapeCity.Win.Input.ClearAction.ValueNull
        Me.txtShotokuKojogoKingaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShotokuKojogoKingaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShotokuKojogoKingaku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,##0", "", "", "-", "", "0", "")
        Me.txtShotokuKojogoKingaku.Location = New System.Drawing.Point(365, 54)
        Me.txtShotokuKojogoKingaku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShotokuKojogoKingaku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShotokuKojogoKingaku.Name = "txtShotokuKojogoKingaku"
        Me.txtShotokuKojogoKingaku.ReadOnly = True
        Me.txtShotokuKojogoKingaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.Next, GrapeCity.Win.Input.KeyActions.Previous})
    End Sub

End Class

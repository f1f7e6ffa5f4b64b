Partial Public Class frmNkyGensenInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtKojinNenkinHokenryoOld.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtKojinNenkinHokenryoOld.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKojinNenkinHokenryoOld.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojinNenkinHokenryoOld.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKojinNenkinHokenryoOld.Location = New System.Drawing.Point(760, 318)
        Me.txtKojinNenkinHokenryoOld.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKojinNenkinHokenryoOld.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKojinNenkinHokenryoOld.Name = "txtKojinNenkinHokenryoOld"
        Me.txtKojinNenkinHokenryoOld.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtKojinNenkinHokenryoOld.Size = New System.Drawing.Size(100, 20)
        Me.txtKojinNenkinHokenryoOld.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojinNenkinHokenryoOld.TabIndex = 35
        Me.txtKojinNenkinHokenryoOld.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojinNenkinHokenryoOld.Value = Nothing
        '
        'lblYen14
        '
        Appearance141.TextVAlignAsString = "Middle"
        Me.lblYen14.Appearance = Appearance141
        Me.lblYen14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen14.Location = New System.Drawing.Point(713, 313)
        Me.lblYen14.Name = "lblYen14"
        Me.lblYen14.Size = New System.Drawing.Size(20, 20)
        Me.lblYen14.TabIndex = 635
        Me.lblYen14.Text = "円"
        '
        'txtKojinNenkinHokenryoNew
        '
        Me.txtKojinNenkinHokenryoNew.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKojinNenkinHokenryoNew.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtKojinNenkinHokenryoNew.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKojinNenkinHokenryoNew.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojinNenkinHokenryoNew.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKojinNenkinHokenryoNew.Location = New System.Drawing.Point(594, 318)
        Me.txtKojinNenkinHokenryoNew.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKojinNenkinHokenryoNew.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKojinNenkinHokenryoNew.Name = "txtKojinNenkinHokenryoNew"
        Me.txtKojinNenkinHokenryoNew.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtKojinNenkinHokenryoNew.Size = New System.Drawing.Size(100, 20)
        Me.txtKojinNenkinHokenryoNew.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKojinNenkinHokenryoNew.TabIndex = 34
        Me.txtKojinNenkinHokenryoNew.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKojinNenkinHokenryoNew.Value = Nothing
        '
        'lblYen13
        '
        Appearance142.TextVAlignAsString = "Middle"
        Me.lblYen13.Appearance = Appearance142
        Me.lblYen13.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen13.Location = New System.Drawing.Point(548, 313)
        Me.lblYen13.Name = "lblYen13"
        Me.lblYen13.Size = New System.Drawing.Size(20, 20)
        Me.lblYen13.TabIndex = 633
        Me.lblYen13.Text = "円"
        '
        'txtKaigoIryoHokenryo
        '
        Me.txtKaigoIryoHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKaigoIryoHokenryo.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtKaigoIryoHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKaigoIryoHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoIryoHokenryo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKaigoIryoHokenryo.Location = New System.Drawing.Point(426, 318)
        Me.txtKaigoIryoHokenryo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKaigoIryoHokenryo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKaigoIryoHokenryo.Name = "txtKaigoIryoHokenryo"
        Me.txtKaigoIryoHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtKaigoIryoHokenryo.Size = New System.Drawing.Size(100, 20)
        Me.txtKaigoIryoHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKaigoIryoHokenryo.TabIndex = 33
        Me.txtKaigoIryoHokenryo.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKaigoIryoHokenryo.Value = Nothing
        '
        'lblYen12
        '
        Appearance143.TextVAlignAsString = "Middle"
        Me.lblYen12.Appearance = Appearance143
        Me.lblYen12.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen12.Location = New System.Drawing.Point(382, 313)
        Me.lblYen12.Name = "lblYen12"
        Me.lblYen12.Size = New System.Drawing.Size(20, 20)
        Me.lblYen12.TabIndex = 631
        Me.lblYen12.Text = "円"
        '
        'txtSeimeiHokenryoOld
        '
        Me.txtSeimeiHokenryoOld.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeimeiHokenryoOld.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtSeimeiHokenryoOld.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenryoOld.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenryoOld.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenryoOld.Location = New System.Drawing.Point(265, 318)
        Me.txtSeimeiHokenryoOld.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtSeimeiHokenryoOld.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtSeimeiHokenryoOld.Name = "txtSeimeiHokenryoOld"
        Me.txtSeimeiHokenryoOld.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtSeimeiHokenryoOld.Size = New System.Drawing.Size(100, 20)
        Me.txtSeimeiHokenryoOld.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenryoOld.TabIndex = 32
        Me.txtSeimeiHokenryoOld.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSeimeiHokenryoOld.Value = Nothing
        '
        'JalnorexLine40
        '
        Me.JalnorexLine40.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine40.Location = New System.Drawing.Point(238, 287)
        Me.JalnorexLine40.Name = "JalnorexLine40"
        Me.JalnorexLine40.Size = New System.Drawing.Size(1, 56)
        Me.JalnorexLine40.TabIndex = 629
        Me.JalnorexLine40.TabStop = False
        '
        'lblYen11
        '
        Appearance144.TextVAlignAsString = "Middle"
        Me.lblYen11.Appearance = Appearance144
        Me.lblYen11.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen11.Location = New System.Drawing.Point(217, 313)
        Me.lblYen11.Name = "lblYen11"
        Me.lblYen11.Size = New System.Drawing.Size(20, 20)
        Me.lblYen11.TabIndex = 628
        Me.lblYen11.Text = "円"
        '
        'txtSeimeiHokenryoNew
        '
        Me.txtSeimeiHokenryoNew.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSeimeiHokenryoNew.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtSeimeiHokenryoNew.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenryoNew.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenryoNew.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtSeimeiHokenryoNew.Location = New System.Drawing.Point(104, 318)
        Me.txtSeimeiHokenryoNew.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtSeimeiHokenryoNew.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtSeimeiHokenryoNew.Name = "txtSeimeiHokenryoNew"
        Me.txtSeimeiHokenryoNew.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtSeimeiHokenryoNew.Size = New System.Drawing.Size(100, 20)
        Me.txtSeimeiHokenryoNew.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSeimeiHokenryoNew.TabIndex = 31
        Me.txtSeimeiHokenryoNew.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtSeimeiHokenryoNew.Value = Nothing
        '
        'lblKojinNenkinHokenryoOld
        '
        Appearance145.TextVAlignAsString = "Middle"
        Me.lblKojinNenkinHokenryoOld.Appearance = Appearance145
        Me.lblKojinNenkinHokenryoOld.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojinNenkinHokenryoOld.JustifyFull = True
        Me.lblKojinNenkinHokenryoOld.Location = New System.Drawing.Point(746, 290)
        Me.lblKojinNenkinHokenryoOld.Name = "lblKojinNenkinHokenryoOld"
        Me.lblKojinNenkinHokenryoOld.Size = New System.Drawing.Size(144, 20)
        Me.lblKojinNenkinHokenryoOld.TabIndex = 626
        Me.lblKojinNenkinHokenryoOld.Text = "旧個人年金保険料の金額"
        '
        'lblKojinNenkinHokenryoNew
        '
        Appearance148.TextVAlignAsString = "Middle"
        Me.lblKojinNenkinHokenryoNew.Appearance = Appearance148
        Me.lblKojinNenkinHokenryoNew.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKojinNenkinHokenryoNew.JustifyFull = True
        Me.lblKojinNenkinHokenryoNew.Location = New System.Drawing.Point(580, 290)
        Me.lblKojinNenkinHokenryoNew.Name = "lblKojinNenkinHokenryoNew"
        Me.lblKojinNenkinHokenryoNew.Size = New System.Drawing.Size(144, 20)
        Me.lblKojinNenkinHokenryoNew.TabIndex = 625
        Me.lblKojinNenkinHokenryoNew.Text = "新個人年金保険料の金額"
        '
        'lblKaigoIryoHokenryo
        '
        Appearance150.TextVAlignAsString = "Middle"
        Me.lblKaigoIryoHokenryo.Appearance = Appearance150
        Me.lblKaigoIryoHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKaigoIryoHokenryo.JustifyFull = True
        Me.lblKaigoIryoHokenryo.Location = New System.Drawing.Point(414, 290)
        Me.lblKaigoIryoHokenryo.Name = "lblKaigoIryoHokenryo"
        Me.lblKaigoIryoHokenryo.Size = New System.Drawing.Size(144, 20)
        Me.lblKaigoIryoHokenryo.TabIndex = 624
        Me.lblKaigoIryoHokenryo.Text = "介護医療保険料の金額"
        '
        'lblSeimeiHokenryoOld
        '
        Appearance151.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenryoOld.Appearance = Appearance151
        Me.lblSeimeiHokenryoOld.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenryoOld.JustifyFull = True
        Me.lblSeimeiHokenryoOld.Location = New System.Drawing.Point(249, 290)
        Me.lblSeimeiHokenryoOld.Name = "lblSeimeiHokenryoOld"
        Me.lblSeimeiHokenryoOld.Size = New System.Drawing.Size(144, 20)
        Me.lblSeimeiHokenryoOld.TabIndex = 623
        Me.lblSeimeiHokenryoOld.Text = "旧生命保険料の金額"
        '
        'lblSeimeiHokenryoNew
        '
        Appearance152.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenryoNew.Appearance = Appearance152
        Me.lblSeimeiHokenryoNew.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenryoNew.JustifyFull = True
        Me.lblSeimeiHokenryoNew.Location = New System.Drawing.Point(84, 290)
        Me.lblSeimeiHokenryoNew.Name = "lblSeimeiHokenryoNew"
        Me.lblSeimeiHokenryoNew.Size = New System.Drawing.Size(144, 20)
        Me.lblSeimeiHokenryoNew.TabIndex = 622
        Me.lblSeimeiHokenryoNew.Text = "新生命保険料の金額"
        '
        'JalnorexLine39
        '
        Me.JalnorexLine39.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine39.Location = New System.Drawing.Point(72, 311)
        Me.JalnorexLine39.Name = "JalnorexLine39"
        Me.JalnorexLine39.Size = New System.Drawing.Size(828, 1)
        Me.JalnorexLine39.TabIndex = 621
        Me.JalnorexLine39.TabStop = False
        '
        'JalnorexLine38
        '
        Me.JalnorexLine38.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine38.Location = New System.Drawing.Point(0, 342)
        Me.JalnorexLine38.Name = "JalnorexLine38"
        Me.JalnorexLine38.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine38.TabIndex = 620
        Me.JalnorexLine38.TabStop = False
        '
        'lblSeimeiHokenryo3
        '
        Appearance153.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenryo3.Appearance = Appearance153
        Me.lblSeimeiHokenryo3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenryo3.Location = New System.Drawing.Point(15, 322)
        Me.lblSeimeiHokenryo3.Name = "lblSeimeiHokenryo3"
        Me.lblSeimeiHokenryo3.Size = New System.Drawing.Size(50, 20)
        Me.lblSeimeiHokenryo3.TabIndex = 618
        Me.lblSeimeiHokenryo3.Text = "の内訳"
        '
        'lblSeimeiHokenryo2
        '
        Appearance154.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenryo2.Appearance = Appearance154
        Me.lblSeimeiHokenryo2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenryo2.Location = New System.Drawing.Point(5, 307)
        Me.lblSeimeiHokenryo2.Name = "lblSeimeiHokenryo2"
        Me.lblSeimeiHokenryo2.Size = New System.Drawing.Size(68, 20)
        Me.lblSeimeiHokenryo2.TabIndex = 617
        Me.lblSeimeiHokenryo2.Text = "料の金額"
        '
        'lblSeimeiHokenryo1
        '
        Appearance155.TextVAlignAsString = "Middle"
        Me.lblSeimeiHokenryo1.Appearance = Appearance155
        Me.lblSeimeiHokenryo1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSeimeiHokenryo1.Location = New System.Drawing.Point(5, 292)
        Me.lblSeimeiHokenryo1.Name = "lblSeimeiHokenryo1"
        Me.lblSeimeiHokenryo1.Size = New System.Drawing.Size(68, 20)
        Me.lblSeimeiHokenryo1.TabIndex = 616
        Me.lblSeimeiHokenryo1.Text = "生命保険"
        '
        'JalnorexLine36
        '
        Me.JalnorexLine36.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine36.Location = New System.Drawing.Point(722, 230)
        Me.JalnorexLine36.Name = "JalnorexLine36"
        Me.JalnorexLine36.Size = New System.Drawing.Size(1, 58)
        Me.JalnorexLine36.TabIndex = 615
        Me.JalnorexLine36.TabStop = False
        '
        'JalnorexLine35
        '
        Me.JalnorexLine35.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine35.Location = New System.Drawing.Point(0, 287)
        Me.JalnorexLine35.Name = "JalnorexLine35"
        Me.JalnorexLine35.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine35.TabIndex = 614
        Me.JalnorexLine35.TabStop = False
        '
        'txtJutakuKariireKinTokubetsuKojoKanogaku
        '
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Location = New System.Drawing.Point(760, 262)
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Name = "txtJutakuKariireKinTokubetsuKojoKanogaku"
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Size = New System.Drawing.Size(100, 20)
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.TabIndex = 30
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJutakuKariireKinTokubetsuKojoKanogaku.Value = Nothing
        '
        'lblYen10
        '
        Appearance156.TextVAlignAsString = "Middle"
        Me.lblYen10.Appearance = Appearance156
        Me.lblYen10.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen10.Location = New System.Drawing.Point(878, 257)
        Me.lblYen10.Name = "lblYen10"
        Me.lblYen10.Size = New System.Drawing.Size(20, 20)
        Me.lblYen10.TabIndex = 612
        Me.lblYen10.Text = "円"
        '
        'JalnorexLine34
        '
        Me.JalnorexLine34.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine34.Location = New System.Drawing.Point(548, 255)
        Me.JalnorexLine34.Name = "JalnorexLine34"
        Me.JalnorexLine34.Size = New System.Drawing.Size(352, 1)
        Me.JalnorexLine34.TabIndex = 611
        Me.JalnorexLine34.TabStop = False
        '
        'txtJutakuKariireKinTokubetsuKojoTekiyoSu
        '
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Format = New GrapeCity.Win.Input.NumberFormat("#", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Location = New System.Drawing.Point(625, 262)
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Name = "txtJutakuKariireKinTokubetsuKojoTekiyoSu"
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.ReadOnly = True
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Size = New System.Drawing.Size(25, 20)
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.TabIndex = 29
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJutakuKariireKinTokubetsuKojoTekiyoSu.Value = Nothing
        '
        'JalnorexLine33
        '
        Me.JalnorexLine33.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine33.Location = New System.Drawing.Point(548, 230)
        Me.JalnorexLine33.Name = "JalnorexLine33"
        Me.JalnorexLine33.Size = New System.Drawing.Size(1, 58)
        Me.JalnorexLine33.TabIndex = 609
        Me.JalnorexLine33.TabStop = False
        '
        'lblJutakuKariireKinTokubetsuKojoTekiyoSu
        '
        Appearance157.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Appearance = Appearance157
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.JustifyFull = True
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Location = New System.Drawing.Point(550, 234)
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Name = "lblJutakuKariireKinTokubetsuKojoTekiyoSu"
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Size = New System.Drawing.Size(172, 20)
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.TabIndex = 607
        Me.lblJutakuKariireKinTokubetsuKojoTekiyoSu.Text = "住宅借入金等特別控除適用数"
        '
        'txtTekiyo
        '
        Me.txtTekiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTekiyo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtTekiyo.ImeSentenceMode = GrapeCity.Win.Input.ImeSentenceMode.StayInput
        Me.txtTekiyo.IsScaleChanging = False
        Me.txtTekiyo.Location = New System.Drawing.Point(56, 240)
        Me.txtTekiyo.MaxLength = 60
        Me.txtTekiyo.MaxRow = 2
        Me.txtTekiyo.Name = "txtTekiyo"
        Me.txtTekiyo.ReadOnly = True
        Me.txtTekiyo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtTekiyo.Size = New System.Drawing.Size(488, 40)
        Me.txtTekiyo.TabIndex = 28
        Me.txtTekiyo.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, GrapeCity.Win.Input.IconType.Information, 5000, False)
        '
        'btnZenshoku
        '
        Me.btnZenshoku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnZenshoku.ExecuteEnterClick = False
        Me.btnZenshoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnZenshoku.Location = New System.Drawing.Point(8, 258)
        Me.btnZenshoku.Name = "btnZenshoku"
        Me.btnZenshoku.Size = New System.Drawing.Size(42, 22)
        Me.btnZenshoku.TabIndex = 27
        Me.btnZenshoku.TabStop = False
        Me.btnZenshoku.Text = "前職"
        Me.btnZenshoku.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZenshoku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblTekiyo
        '
        Appearance158.TextVAlignAsString = "Middle"
        Me.lblTekiyo.Appearance = Appearance158
        Me.lblTekiyo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTekiyo.Location = New System.Drawing.Point(8, 238)
        Me.lblTekiyo.Name = "lblTekiyo"
        Me.lblTekiyo.Size = New System.Drawing.Size(46, 20)
        Me.lblTekiyo.TabIndex = 604
        Me.lblTekiyo.Text = "(摘要)"
        '
        'lblUchi5
        '
        Appearance169.TextVAlignAsString = "Middle"
        Me.lblUchi5.Appearance = Appearance169
        Me.lblUchi5.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUchi5.Location = New System.Drawing.Point(62, 178)
        Me.lblUchi5.Name = "lblUchi5"
        Me.lblUchi5.Size = New System.Drawing.Size(20, 20)
        Me.lblUchi5.TabIndex = 603
        Me.lblUchi5.Text = "内"
        '
        'btnUchiwake
        '
        Me.btnUchiwake.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnUchiwake.ExecuteEnterClick = False
        Me.btnUchiwake.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUchiwake.Location = New System.Drawing.Point(8, 183)
        Me.btnUchiwake.Name = "btnUchiwake"
        Me.btnUchiwake.Size = New System.Drawing.Size(42, 42)
        Me.btnUchiwake.TabIndex = 22
        Me.btnUchiwake.TabStop = False
        Me.btnUchiwake.Text = "内訳" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力"
        Me.btnUchiwake.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnUchiwake.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'JalnorexLine32
        '
        Me.JalnorexLine32.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
        Me.JalnorexLine32.Location = New System.Drawing.Point(0, 230)
        Me.JalnorexLine32.Name = "JalnorexLine32"
        Me.JalnorexLine32.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine32.TabIndex = 601
        Me.JalnorexLine32.TabStop = False
        '
        'txtShakaiHokenryoUchi
        '
        Me.txtShakaiHokenryoUchi.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtShakaiHokenryoUchi.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShakaiHokenryoUchi.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtShakaiHokenryoUchi.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShakaiHokenryoUchi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenryoUchi.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtShakaiHokenryoUchi.Location = New System.Drawing.Point(88, 183)
        Me.txtShakaiHokenryoUchi.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtShakaiHokenryoUchi.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtShakaiHokenryoUchi.Name = "txtShakaiHokenryoUchi"
        Me.txtShakaiHokenryoUchi.ReadOnly = True
        Me.txtShakaiHokenryoUchi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.ActiveNext, GrapeCity.Win.Input.KeyActions.ActivePrevious})
        Me.txtShakaiHokenryoUchi.Size = New System.Drawing.Size(100, 20)
        Me.txtShakaiHokenryoUchi.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShakaiHokenryoUchi.TabIndex = 23
        Me.txtShakaiHokenryoUchi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShakaiHokenryoUchi.Value = Nothing
        '
        'txtJutakuKariireKinTokubetsuKojo
        '
        Me.txtJutakuKariireKinTokubetsuKojo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinTokubetsuKojo.ClearAction = GrapeCity.Win.Input.ClearAction.SetNull
        Me.txtJutakuKariireKinTokubetsuKojo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
    End Sub

End Class

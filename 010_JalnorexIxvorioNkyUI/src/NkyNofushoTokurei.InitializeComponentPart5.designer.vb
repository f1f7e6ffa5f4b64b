Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class NkyNofushoTokurei
    Inherits System.Windows.Forms.UserControl
    Implements INkyNofushoInputControl

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'txtShoyoJinin
        '
        Me.txtShoyoJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtShoyoJinin.Value = Nothing
        '
        'txtKyuyoJinin
        '
        Me.txtKyuyoJinin.CalculateValue = 0
        Me.txtKyuyoJinin.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtKyuyoJinin.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "", "")
        Me.txtKyuyoJinin.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKyuyoJinin.Format = New GrapeCity.Win.Input.NumberFormat("###", "", "", "-", "", "", "")
        Me.txtKyuyoJinin.Location = New System.Drawing.Point(514, 28)
        Me.txtKyuyoJinin.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtKyuyoJinin.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKyuyoJinin.Name = "txtKyuyoJinin"
        Me.txtKyuyoJinin.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtKyuyoJinin.Size = New System.Drawing.Size(68, 20)
        Me.txtKyuyoJinin.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtKyuyoJinin.TabIndex = 16
        Me.txtKyuyoJinin.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtKyuyoJinin.Value = Nothing
        '
        'JalnorexLine12
        '
        Me.JalnorexLine12.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine12.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine12.LineWidth = 2
        Me.JalnorexLine12.Location = New System.Drawing.Point(300, 218)
        Me.JalnorexLine12.Name = "JalnorexLine12"
        Me.JalnorexLine12.Size = New System.Drawing.Size(317, 2)
        Me.JalnorexLine12.TabIndex = 562
        Me.JalnorexLine12.TabStop = False
        '
        'txtChoseiFusokuZei
        '
        Me.txtChoseiFusokuZei.CalculateValue = 0
        Me.txtChoseiFusokuZei.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtChoseiFusokuZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiFusokuZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiFusokuZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtChoseiFusokuZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtChoseiFusokuZei.Location = New System.Drawing.Point(726, 226)
        Me.txtChoseiFusokuZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtChoseiFusokuZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtChoseiFusokuZei.Name = "txtChoseiFusokuZei"
        Me.txtChoseiFusokuZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtChoseiFusokuZei.Size = New System.Drawing.Size(126, 20)
        Me.txtChoseiFusokuZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtChoseiFusokuZei.TabIndex = 43
        Me.txtChoseiFusokuZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtChoseiFusokuZei.Value = Nothing
        '
        'txtYakuinShoyoZei
        '
        Me.txtYakuinShoyoZei.CalculateValue = 0
        Me.txtYakuinShoyoZei.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtYakuinShoyoZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoZei.Location = New System.Drawing.Point(726, 193)
        Me.txtYakuinShoyoZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtYakuinShoyoZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtYakuinShoyoZei.Name = "txtYakuinShoyoZei"
        Me.txtYakuinShoyoZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtYakuinShoyoZei.Size = New System.Drawing.Size(126, 20)
        Me.txtYakuinShoyoZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoZei.TabIndex = 41
        Me.txtYakuinShoyoZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtYakuinShoyoZei.Value = Nothing
        '
        'txtZeiriZei
        '
        Me.txtZeiriZei.CalculateValue = 0
        Me.txtZeiriZei.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtZeiriZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriZei.Location = New System.Drawing.Point(726, 160)
        Me.txtZeiriZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtZeiriZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtZeiriZei.Name = "txtZeiriZei"
        Me.txtZeiriZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtZeiriZei.Size = New System.Drawing.Size(126, 20)
        Me.txtZeiriZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriZei.TabIndex = 36
        Me.txtZeiriZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtZeiriZei.Value = Nothing
        '
        'txtTaishokuZei
        '
        Me.txtTaishokuZei.CalculateValue = 0
        Me.txtTaishokuZei.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtTaishokuZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuZei.Location = New System.Drawing.Point(726, 127)
        Me.txtTaishokuZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtTaishokuZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtTaishokuZei.Name = "txtTaishokuZei"
        Me.txtTaishokuZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTaishokuZei.Size = New System.Drawing.Size(126, 20)
        Me.txtTaishokuZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuZei.TabIndex = 31
        Me.txtTaishokuZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtTaishokuZei.Value = Nothing
        '
        'txtYakuinShoyoShikyu
        '
        Me.txtYakuinShoyoShikyu.CalculateValue = 0
        Me.txtYakuinShoyoShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtYakuinShoyoShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYakuinShoyoShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtYakuinShoyoShikyu.Location = New System.Drawing.Point(591, 193)
        Me.txtYakuinShoyoShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtYakuinShoyoShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtYakuinShoyoShikyu.Name = "txtYakuinShoyoShikyu"
        Me.txtYakuinShoyoShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtYakuinShoyoShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtYakuinShoyoShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtYakuinShoyoShikyu.TabIndex = 40
        Me.txtYakuinShoyoShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtYakuinShoyoShikyu.Value = Nothing
        '
        'lblYakuinShoyoKakuteiDate2
        '
        Me.lblYakuinShoyoKakuteiDate2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyoKakuteiDate2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyoKakuteiDate2.JustifyFull = True
        Me.lblYakuinShoyoKakuteiDate2.Location = New System.Drawing.Point(24, 236)
        Me.lblYakuinShoyoKakuteiDate2.Name = "lblYakuinShoyoKakuteiDate2"
        Me.lblYakuinShoyoKakuteiDate2.Size = New System.Drawing.Size(72, 16)
        Me.lblYakuinShoyoKakuteiDate2.TabIndex = 543
        Me.lblYakuinShoyoKakuteiDate2.Text = "確定年月日"
        '
        'lblYakuinShoyoKakuteiDate1
        '
        Me.lblYakuinShoyoKakuteiDate1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyoKakuteiDate1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyoKakuteiDate1.JustifyFull = True
        Me.lblYakuinShoyoKakuteiDate1.Location = New System.Drawing.Point(24, 221)
        Me.lblYakuinShoyoKakuteiDate1.Name = "lblYakuinShoyoKakuteiDate1"
        Me.lblYakuinShoyoKakuteiDate1.Size = New System.Drawing.Size(72, 16)
        Me.lblYakuinShoyoKakuteiDate1.TabIndex = 542
        Me.lblYakuinShoyoKakuteiDate1.Text = "同上の支払"
        '
        'JalnorexLine10
        '
        Me.JalnorexLine10.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine10.Location = New System.Drawing.Point(20, 218)
        Me.JalnorexLine10.Name = "JalnorexLine10"
        Me.JalnorexLine10.Size = New System.Drawing.Size(1, 35)
        Me.JalnorexLine10.TabIndex = 541
        Me.JalnorexLine10.TabStop = False
        '
        'lblYakuinShoyo2
        '
        Me.lblYakuinShoyo2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyo2.JustifyFull = True
        Me.lblYakuinShoyo2.Location = New System.Drawing.Point(56, 202)
        Me.lblYakuinShoyo2.Name = "lblYakuinShoyo2"
        Me.lblYakuinShoyo2.Size = New System.Drawing.Size(40, 16)
        Me.lblYakuinShoyo2.TabIndex = 540
        Me.lblYakuinShoyo2.Text = "(03)"
        '
        'lblYakuinShoyo1
        '
        Me.lblYakuinShoyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblYakuinShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYakuinShoyo1.JustifyFull = True
        Me.lblYakuinShoyo1.Location = New System.Drawing.Point(4, 188)
        Me.lblYakuinShoyo1.Name = "lblYakuinShoyo1"
        Me.lblYakuinShoyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblYakuinShoyo1.TabIndex = 539
        Me.lblYakuinShoyo1.Text = "役員賞与"
        '
        'lblZeiri3
        '
        Me.lblZeiri3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri3.JustifyFull = True
        Me.lblZeiri3.Location = New System.Drawing.Point(56, 169)
        Me.lblZeiri3.Name = "lblZeiri3"
        Me.lblZeiri3.Size = New System.Drawing.Size(40, 16)
        Me.lblZeiri3.TabIndex = 538
        Me.lblZeiri3.Text = "(08)"
        '
        'lblZeiri2
        '
        Me.lblZeiri2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri2.JustifyFull = True
        Me.lblZeiri2.Location = New System.Drawing.Point(4, 169)
        Me.lblZeiri2.Name = "lblZeiri2"
        Me.lblZeiri2.Size = New System.Drawing.Size(32, 16)
        Me.lblZeiri2.TabIndex = 537
        Me.lblZeiri2.Text = "報酬"
        '
        'lblZeiri1
        '
        Me.lblZeiri1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeiri1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeiri1.JustifyFull = True
        Me.lblZeiri1.Location = New System.Drawing.Point(4, 154)
        Me.lblZeiri1.Name = "lblZeiri1"
        Me.lblZeiri1.Size = New System.Drawing.Size(88, 16)
        Me.lblZeiri1.TabIndex = 536
        Me.lblZeiri1.Text = "税理士等の"
        '
        'lblTaishokuShikyu2
        '
        Me.lblTaishokuShikyu2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTaishokuShikyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuShikyu2.JustifyFull = True
        Me.lblTaishokuShikyu2.Location = New System.Drawing.Point(56, 136)
        Me.lblTaishokuShikyu2.Name = "lblTaishokuShikyu2"
        Me.lblTaishokuShikyu2.Size = New System.Drawing.Size(40, 16)
        Me.lblTaishokuShikyu2.TabIndex = 535
        Me.lblTaishokuShikyu2.Text = "(07)"
        '
        'lblTaishokuShikyu1
        '
        Me.lblTaishokuShikyu1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblTaishokuShikyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuShikyu1.JustifyFull = True
        Me.lblTaishokuShikyu1.Location = New System.Drawing.Point(4, 122)
        Me.lblTaishokuShikyu1.Name = "lblTaishokuShikyu1"
        Me.lblTaishokuShikyu1.Size = New System.Drawing.Size(88, 16)
        Me.lblTaishokuShikyu1.TabIndex = 534
        Me.lblTaishokuShikyu1.Text = "退職手当等"
        '
        'lblHiyatoiShikyu3
        '
        Me.lblHiyatoiShikyu3.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu3.JustifyFull = True
        Me.lblHiyatoiShikyu3.Location = New System.Drawing.Point(56, 103)
        Me.lblHiyatoiShikyu3.Name = "lblHiyatoiShikyu3"
        Me.lblHiyatoiShikyu3.Size = New System.Drawing.Size(40, 16)
        Me.lblHiyatoiShikyu3.TabIndex = 533
        Me.lblHiyatoiShikyu3.Text = "(06)"
        '
        'lblHiyatoiShikyu2
        '
        Me.lblHiyatoiShikyu2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu2.JustifyFull = True
        Me.lblHiyatoiShikyu2.Location = New System.Drawing.Point(4, 103)
        Me.lblHiyatoiShikyu2.Name = "lblHiyatoiShikyu2"
        Me.lblHiyatoiShikyu2.Size = New System.Drawing.Size(32, 16)
        Me.lblHiyatoiShikyu2.TabIndex = 532
        Me.lblHiyatoiShikyu2.Text = "賃金"
        '
        'lblHiyatoiShikyu1
        '
        Me.lblHiyatoiShikyu1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblHiyatoiShikyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHiyatoiShikyu1.JustifyFull = True
        Me.lblHiyatoiShikyu1.Location = New System.Drawing.Point(4, 88)
        Me.lblHiyatoiShikyu1.Name = "lblHiyatoiShikyu1"
        Me.lblHiyatoiShikyu1.Size = New System.Drawing.Size(88, 16)
        Me.lblHiyatoiShikyu1.TabIndex = 531
        Me.lblHiyatoiShikyu1.Text = "日雇労務者の"
        '
        'lblShoyoDate2
        '
        Me.lblShoyoDate2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShoyoDate2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoDate2.JustifyFull = True
        Me.lblShoyoDate2.Location = New System.Drawing.Point(56, 70)
        Me.lblShoyoDate2.Name = "lblShoyoDate2"
        Me.lblShoyoDate2.Size = New System.Drawing.Size(40, 16)
        Me.lblShoyoDate2.TabIndex = 530
        Me.lblShoyoDate2.Text = "(02)"
        '
        'lblShoyo1
        '
        Me.lblShoyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShoyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyo1.JustifyFull = True
        Me.lblShoyo1.Location = New System.Drawing.Point(4, 56)
        Me.lblShoyo1.Name = "lblShoyo1"
        Me.lblShoyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblShoyo1.TabIndex = 529
        Me.lblShoyo1.Text = "賞与 (役員除)"
        '
        'lblBokyuKyuyo2
        '
        Me.lblBokyuKyuyo2.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblBokyuKyuyo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBokyuKyuyo2.JustifyFull = True
        Me.lblBokyuKyuyo2.Location = New System.Drawing.Point(56, 37)
        Me.lblBokyuKyuyo2.Name = "lblBokyuKyuyo2"
        Me.lblBokyuKyuyo2.Size = New System.Drawing.Size(40, 16)
        Me.lblBokyuKyuyo2.TabIndex = 528
        Me.lblBokyuKyuyo2.Text = "(01)"
        '
        'lblBokyuKyuyo1
        '
        Me.lblBokyuKyuyo1.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblBokyuKyuyo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBokyuKyuyo1.JustifyFull = True
        Me.lblBokyuKyuyo1.Location = New System.Drawing.Point(4, 22)
        Me.lblBokyuKyuyo1.Name = "lblBokyuKyuyo1"
        Me.lblBokyuKyuyo1.Size = New System.Drawing.Size(88, 16)
        Me.lblBokyuKyuyo1.TabIndex = 527
        Me.lblBokyuKyuyo1.Text = "俸給・給料等"
        '
        'JalnorexLine49
        '
        Me.JalnorexLine49.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine49.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine49.Location = New System.Drawing.Point(20, 218)
        Me.JalnorexLine49.Name = "JalnorexLine49"
        Me.JalnorexLine49.Size = New System.Drawing.Size(834, 1)
        Me.JalnorexLine49.TabIndex = 526
        Me.JalnorexLine49.TabStop = False
        '
        'JalnorexLine13
        '
        Me.JalnorexLine13.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine13.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine13.Location = New System.Drawing.Point(0, 185)
        Me.JalnorexLine13.Name = "JalnorexLine13"
        Me.JalnorexLine13.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine13.TabIndex = 525
        Me.JalnorexLine13.TabStop = False
        '
        'JalnorexLine14
        '
        Me.JalnorexLine14.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine14.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine14.Location = New System.Drawing.Point(0, 152)
        Me.JalnorexLine14.Name = "JalnorexLine14"
        Me.JalnorexLine14.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine14.TabIndex = 524
        Me.JalnorexLine14.TabStop = False
        '
        'JalnorexLine48
        '
        Me.JalnorexLine48.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine48.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine48.Location = New System.Drawing.Point(0, 119)
        Me.JalnorexLine48.Name = "JalnorexLine48"
        Me.JalnorexLine48.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine48.TabIndex = 523
        Me.JalnorexLine48.TabStop = False
        '
        'JalnorexLine46
        '
        Me.JalnorexLine46.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine46.LineType = Framework.UI.JalnorexLine.LineTypes.Dotted
        Me.JalnorexLine46.Location = New System.Drawing.Point(0, 53)
        Me.JalnorexLine46.Name = "JalnorexLine46"
        Me.JalnorexLine46.Size = New System.Drawing.Size(854, 1)
        Me.JalnorexLine46.TabIndex = 521
        Me.JalnorexLine46.TabStop = False
        '
        'lblKbn
        '
        Me.lblKbn.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKbn.JustifyFull = True
        Me.lblKbn.Location = New System.Drawing.Point(16, 4)
        Me.lblKbn.Name = "lblKbn"
        Me.lblKbn.Size = New System.Drawing.Size(63, 16)
        Me.lblKbn.TabIndex = 520
        Me.lblKbn.Text = "区分"
        '
        'lblShiharaiDate
        '
        Me.lblShiharaiDate.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblShiharaiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiharaiDate.JustifyFull = True
        Me.lblShiharaiDate.Location = New System.Drawing.Point(196, 4)
        Me.lblShiharaiDate.Name = "lblShiharaiDate"
        Me.lblShiharaiDate.Size = New System.Drawing.Size(208, 16)
        Me.lblShiharaiDate.TabIndex = 519
        Me.lblShiharaiDate.Text = "支払年月日"
        '
        'lblJinin
        '
        Me.lblJinin.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblJinin.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJinin.JustifyFull = True
        Me.lblJinin.Location = New System.Drawing.Point(515, 4)
        Me.lblJinin.Name = "lblJinin"
        Me.lblJinin.Size = New System.Drawing.Size(64, 16)
        Me.lblJinin.TabIndex = 518
        Me.lblJinin.Text = "人員"
        '
        'JalnorexLine33
        '
        Me.JalnorexLine33.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.JalnorexLine33.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine33.LineWidth = 3
        Me.JalnorexLine33.Location = New System.Drawing.Point(507, 0)
        Me.JalnorexLine33.Name = "JalnorexLine33"
        Me.JalnorexLine33.Size = New System.Drawing.Size(3, 253)
        Me.JalnorexLine33.TabIndex = 517
        Me.JalnorexLine33.TabStop = False
        '
        'txtZeiriShikyu
        '
        Me.txtZeiriShikyu.CalculateValue = 0
        Me.txtZeiriShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtZeiriShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZeiriShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtZeiriShikyu.Location = New System.Drawing.Point(591, 160)
        Me.txtZeiriShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtZeiriShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtZeiriShikyu.Name = "txtZeiriShikyu"
        Me.txtZeiriShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtZeiriShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtZeiriShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtZeiriShikyu.TabIndex = 35
        Me.txtZeiriShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtZeiriShikyu.Value = Nothing
        '
        'txtTaishokuShikyu
        '
        Me.txtTaishokuShikyu.CalculateValue = 0
        Me.txtTaishokuShikyu.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtTaishokuShikyu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuShikyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuShikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuShikyu.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtTaishokuShikyu.Location = New System.Drawing.Point(591, 127)
        Me.txtTaishokuShikyu.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtTaishokuShikyu.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtTaishokuShikyu.Name = "txtTaishokuShikyu"
        Me.txtTaishokuShikyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtTaishokuShikyu.Size = New System.Drawing.Size(126, 20)
        Me.txtTaishokuShikyu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtTaishokuShikyu.TabIndex = 30
        Me.txtTaishokuShikyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtTaishokuShikyu.Value = Nothing
        '
        'txtHiyatoiZei
        '
        Me.txtHiyatoiZei.CalculateValue = 0
        Me.txtHiyatoiZei.ClearAction = GrapeCity.Win.Input.ClearAction.SetDefaultValue
        Me.txtHiyatoiZei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiZei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiZei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHiyatoiZei.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHiyatoiZei.Location = New System.Drawing.Point(726, 94)
        Me.txtHiyatoiZei.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtHiyatoiZei.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtHiyatoiZei.Name = "txtHiyatoiZei"
        Me.txtHiyatoiZei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtHiyatoiZei.Size = New System.Drawing.Size(126, 20)
        Me.txtHiyatoiZei.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHiyatoiZei.TabIndex = 26
        Me.txtHiyatoiZei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Top
        Me.txtHiyatoiZei.Value = Nothing
        '
        'lblZeigaku
        '
        Me.lblZeigaku.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.lblZeigaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZeigaku.JustifyFull = True
        Me.lblZeigaku.Location = New System.Drawing.Point(738, 4)
        Me.lblZeigaku.Name = "lblZeigaku"

    End Sub

End Class

Partial Class frmNkyGensenInput
    Inherits frmNkyBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtKyuChokiSongaiHokenryo
        '
        Me.txtKyuChokiSongaiHokenryo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKyuChokiSongaiHokenryo.Location = New System.Drawing.Point(760, 455)
        Me.txtKyuChokiSongaiHokenryo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKyuChokiSongaiHokenryo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKyuChokiSongaiHokenryo.Name = "txtKyuChokiSongaiHokenryo"
        Me.txtKyuChokiSongaiHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKyuChokiSongaiHokenryo.Size = New System.Drawing.Size(100, 20)
        Me.txtKyuChokiSongaiHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKyuChokiSongaiHokenryo.TabIndex = 49
        Me.txtKyuChokiSongaiHokenryo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKyuChokiSongaiHokenryo.Value = Nothing
        '
        'lblYen19
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblYen19.Appearance = Appearance1
        Me.lblYen19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen19.Location = New System.Drawing.Point(705, 450)
        Me.lblYen19.Name = "lblYen19"
        Me.lblYen19.Size = New System.Drawing.Size(20, 20)
        Me.lblYen19.TabIndex = 676
        Me.lblYen19.Text = "円"
        '
        'txtKokuminNenkinHokenryo
        '
        Me.txtKokuminNenkinHokenryo.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKokuminNenkinHokenryo.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKokuminNenkinHokenryo.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKokuminNenkinHokenryo.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKokuminNenkinHokenryo.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtKokuminNenkinHokenryo.Location = New System.Drawing.Point(586, 455)
        Me.txtKokuminNenkinHokenryo.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtKokuminNenkinHokenryo.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtKokuminNenkinHokenryo.Name = "txtKokuminNenkinHokenryo"
        Me.txtKokuminNenkinHokenryo.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtKokuminNenkinHokenryo.Size = New System.Drawing.Size(100, 20)
        Me.txtKokuminNenkinHokenryo.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtKokuminNenkinHokenryo.TabIndex = 48
        Me.txtKokuminNenkinHokenryo.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKokuminNenkinHokenryo.Value = Nothing
        '
        'lblYen18
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblYen18.Appearance = Appearance2
        Me.lblYen18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen18.Location = New System.Drawing.Point(529, 450)
        Me.lblYen18.Name = "lblYen18"
        Me.lblYen18.Size = New System.Drawing.Size(20, 20)
        Me.lblYen18.TabIndex = 674
        Me.lblYen18.Text = "円"
        '
        'txtHaiGokeiShotoku
        '
        Me.txtHaiGokeiShotoku.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHaiGokeiShotoku.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtHaiGokeiShotoku.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHaiGokeiShotoku.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtHaiGokeiShotoku.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtHaiGokeiShotoku.Location = New System.Drawing.Point(407, 455)
        Me.txtHaiGokeiShotoku.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtHaiGokeiShotoku.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtHaiGokeiShotoku.Name = "txtHaiGokeiShotoku"
        Me.txtHaiGokeiShotoku.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtHaiGokeiShotoku.Size = New System.Drawing.Size(100, 20)
        Me.txtHaiGokeiShotoku.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtHaiGokeiShotoku.TabIndex = 47
        Me.txtHaiGokeiShotoku.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtHaiGokeiShotoku.Value = Nothing
        '
        'lblKyuChokiSongaiHokenryo
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKyuChokiSongaiHokenryo.Appearance = Appearance3
        Me.lblKyuChokiSongaiHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyuChokiSongaiHokenryo.JustifyFull = True
        Me.lblKyuChokiSongaiHokenryo.Location = New System.Drawing.Point(733, 428)
        Me.lblKyuChokiSongaiHokenryo.Name = "lblKyuChokiSongaiHokenryo"
        Me.lblKyuChokiSongaiHokenryo.Size = New System.Drawing.Size(160, 20)
        Me.lblKyuChokiSongaiHokenryo.TabIndex = 672
        Me.lblKyuChokiSongaiHokenryo.Text = "旧長期損害保険料の金額"
        '
        'lblKokuminNenkinHokenryo
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKokuminNenkinHokenryo.Appearance = Appearance4
        Me.lblKokuminNenkinHokenryo.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKokuminNenkinHokenryo.JustifyFull = True
        Me.lblKokuminNenkinHokenryo.Location = New System.Drawing.Point(557, 428)
        Me.lblKokuminNenkinHokenryo.Name = "lblKokuminNenkinHokenryo"
        Me.lblKokuminNenkinHokenryo.Size = New System.Drawing.Size(160, 20)
        Me.lblKokuminNenkinHokenryo.TabIndex = 671
        Me.lblKokuminNenkinHokenryo.Text = "国民年金保険料等の金額"
        '
        'lblHaiGokeiShotoku
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblHaiGokeiShotoku.Appearance = Appearance5
        Me.lblHaiGokeiShotoku.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaiGokeiShotoku.Location = New System.Drawing.Point(397, 428)
        Me.lblHaiGokeiShotoku.Name = "lblHaiGokeiShotoku"
        Me.lblHaiGokeiShotoku.Size = New System.Drawing.Size(134, 20)
        Me.lblHaiGokeiShotoku.TabIndex = 670
        Me.lblHaiGokeiShotoku.Text = "配偶者の合計所得"
        '
        'lblSaigaishaKbn
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSaigaishaKbn.Appearance = Appearance6
        Me.lblSaigaishaKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSaigaishaKbn.Location = New System.Drawing.Point(291, 428)
        Me.lblSaigaishaKbn.Name = "lblSaigaishaKbn"
        Me.lblSaigaishaKbn.Size = New System.Drawing.Size(54, 20)
        Me.lblSaigaishaKbn.TabIndex = 669
        Me.lblSaigaishaKbn.Text = "災害者"
        '
        'lblShiboTaishokuKbn
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblShiboTaishokuKbn.Appearance = Appearance7
        Me.lblShiboTaishokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiboTaishokuKbn.Location = New System.Drawing.Point(161, 428)
        Me.lblShiboTaishokuKbn.Name = "lblShiboTaishokuKbn"
        Me.lblShiboTaishokuKbn.Size = New System.Drawing.Size(70, 20)
        Me.lblShiboTaishokuKbn.TabIndex = 668
        Me.lblShiboTaishokuKbn.Text = "死亡退職"
        '
        'lblForeignKbn
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblForeignKbn.Appearance = Appearance8
        Me.lblForeignKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblForeignKbn.Location = New System.Drawing.Point(38, 428)
        Me.lblForeignKbn.Name = "lblForeignKbn"
        Me.lblForeignKbn.Size = New System.Drawing.Size(54, 20)
        Me.lblForeignKbn.TabIndex = 667
        Me.lblForeignKbn.Text = "外国人"
        '
        'JalnorexLine49
        '
        Me.JalnorexLine49.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.JalnorexLine49.Location = New System.Drawing.Point(0, 449)
        Me.JalnorexLine49.Name = "JalnorexLine49"
        Me.JalnorexLine49.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine49.TabIndex = 666
        Me.JalnorexLine49.TabStop = False
        '
        'txtKyojuKaishiYmd2
        '
        Me.txtKyojuKaishiYmd2.Day = 0
        Me.txtKyojuKaishiYmd2.DefaultValue = New Date(CType(0, Long))
        Me.txtKyojuKaishiYmd2.Era = "平成"
        Me.txtKyojuKaishiYmd2.EraNumber = 4
        Me.txtKyojuKaishiYmd2.EraSetting = True
        Me.txtKyojuKaishiYmd2.Location = New System.Drawing.Point(113, 401)
        Me.txtKyojuKaishiYmd2.Month = 0
        Me.txtKyojuKaishiYmd2.Name = "txtKyojuKaishiYmd2"
        Me.txtKyojuKaishiYmd2.Size = New System.Drawing.Size(192, 20)
        Me.txtKyojuKaishiYmd2.TabIndex = 40
        Me.txtKyojuKaishiYmd2.Value = New Date(CType(0, Long))
        Me.txtKyojuKaishiYmd2.Year = 0
        '
        'JalnorexLine48
        '
        Me.JalnorexLine48.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine48.Location = New System.Drawing.Point(624, 342)
        Me.JalnorexLine48.Name = "JalnorexLine48"
        Me.JalnorexLine48.Size = New System.Drawing.Size(1, 84)
        Me.JalnorexLine48.TabIndex = 664
        Me.JalnorexLine48.TabStop = False
        '
        'JalnorexLine47
        '
        Me.JalnorexLine47.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine47.Location = New System.Drawing.Point(348, 342)
        Me.JalnorexLine47.Name = "JalnorexLine47"
        Me.JalnorexLine47.Size = New System.Drawing.Size(1, 84)
        Me.JalnorexLine47.TabIndex = 663
        Me.JalnorexLine47.TabStop = False
        '
        'JalnorexLine46
        '
        Me.JalnorexLine46.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.JalnorexLine46.Location = New System.Drawing.Point(0, 425)
        Me.JalnorexLine46.Name = "JalnorexLine46"
        Me.JalnorexLine46.Size = New System.Drawing.Size(900, 1)
        Me.JalnorexLine46.TabIndex = 662
        Me.JalnorexLine46.TabStop = False
        '
        'JalnorexLine45
        '
        Me.JalnorexLine45.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.JalnorexLine45.Location = New System.Drawing.Point(72, 396)
        Me.JalnorexLine45.Name = "JalnorexLine45"
        Me.JalnorexLine45.Size = New System.Drawing.Size(828, 1)
        Me.JalnorexLine45.TabIndex = 661
        Me.JalnorexLine45.TabStop = False
        '
        'txtJutakuKariireKinNenmatsuZandaka2
        '
        Me.txtJutakuKariireKinNenmatsuZandaka2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinNenmatsuZandaka2.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtJutakuKariireKinNenmatsuZandaka2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinNenmatsuZandaka2.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinNenmatsuZandaka2.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinNenmatsuZandaka2.Location = New System.Drawing.Point(709, 401)
        Me.txtJutakuKariireKinNenmatsuZandaka2.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtJutakuKariireKinNenmatsuZandaka2.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtJutakuKariireKinNenmatsuZandaka2.Name = "txtJutakuKariireKinNenmatsuZandaka2"
        Me.txtJutakuKariireKinNenmatsuZandaka2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtJutakuKariireKinNenmatsuZandaka2.Size = New System.Drawing.Size(100, 20)
        Me.txtJutakuKariireKinNenmatsuZandaka2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinNenmatsuZandaka2.TabIndex = 43
        Me.txtJutakuKariireKinNenmatsuZandaka2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtJutakuKariireKinNenmatsuZandaka2.Value = Nothing
        '
        'lblYen17
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblYen17.Appearance = Appearance9
        Me.lblYen17.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen17.Location = New System.Drawing.Point(878, 396)
        Me.lblYen17.Name = "lblYen17"
        Me.lblYen17.Size = New System.Drawing.Size(20, 20)
        Me.lblYen17.TabIndex = 659
        Me.lblYen17.Text = "円"
        '
        'chkJutakuKariireKinTokuteiKbn2
        '
        Me.chkJutakuKariireKinTokuteiKbn2.Location = New System.Drawing.Point(520, 401)
        Me.chkJutakuKariireKinTokuteiKbn2.Name = "chkJutakuKariireKinTokuteiKbn2"
        Me.chkJutakuKariireKinTokuteiKbn2.Size = New System.Drawing.Size(54, 20)
        Me.chkJutakuKariireKinTokuteiKbn2.TabIndex = 42
        Me.chkJutakuKariireKinTokuteiKbn2.Text = "特定"
        '
        'cboJutakuKariireKinTokubetsuKojoKbn2
        '
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.DropDownWidth = 426
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.HighlightText = CType(1, GrapeCity.Win.Input.HighlightText)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "住", "一般の住宅借入金特別控除(増改築含む)", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "増", "特定増改築等特別控除", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "認", "認定住宅の新築等に係る特別控除(増改築を含む)の適用", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "震", "東日本大震災による住宅の再取得等に係る特別控除", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.ListBoxStyle = CType(4, GrapeCity.Win.Input.ListBoxStyle)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Location = New System.Drawing.Point(464, 401)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.MaxLength = 2
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Name = "cboJutakuKariireKinTokubetsuKojoKbn2"
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Size = New System.Drawing.Size(40, 20)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.TabIndex = 41
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.TextHAlign = CType(2, GrapeCity.Win.Input.AlignHorizontal)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboJutakuKariireKinTokubetsuKojoKbn2.Value = ""
        '
        'lblJutakuKariireKinTokubetsuKojoKbn2
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Appearance = Appearance10
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Location = New System.Drawing.Point(390, 401)
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Name = "lblJutakuKariireKinTokubetsuKojoKbn2"
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Size = New System.Drawing.Size(68, 20)
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.TabIndex = 656
        Me.lblJutakuKariireKinTokubetsuKojoKbn2.Text = "適用区分"
        '
        'txtJutakuKariireKinNenmatsuZandaka1
        '
        Me.txtJutakuKariireKinNenmatsuZandaka1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJutakuKariireKinNenmatsuZandaka1.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtJutakuKariireKinNenmatsuZandaka1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinNenmatsuZandaka1.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinNenmatsuZandaka1.Format = New GrapeCity.Win.Input.NumberFormat("###,###,###", "", "", "-", "", "", "")
        Me.txtJutakuKariireKinNenmatsuZandaka1.Location = New System.Drawing.Point(709, 372)
        Me.txtJutakuKariireKinNenmatsuZandaka1.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.txtJutakuKariireKinNenmatsuZandaka1.MinValue = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.txtJutakuKariireKinNenmatsuZandaka1.Name = "txtJutakuKariireKinNenmatsuZandaka1"
        Me.txtJutakuKariireKinNenmatsuZandaka1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(&H400, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtJutakuKariireKinNenmatsuZandaka1.Size = New System.Drawing.Size(100, 20)
        Me.txtJutakuKariireKinNenmatsuZandaka1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtJutakuKariireKinNenmatsuZandaka1.TabIndex = 39
        Me.txtJutakuKariireKinNenmatsuZandaka1.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtJutakuKariireKinNenmatsuZandaka1.Value = Nothing
        '
        'lblYen16
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblYen16.Appearance = Appearance11
        Me.lblYen16.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen16.Location = New System.Drawing.Point(878, 367)
        Me.lblYen16.Name = "lblYen16"
        Me.lblYen16.Size = New System.Drawing.Size(20, 20)
        Me.lblYen16.TabIndex = 653
        Me.lblYen16.Text = "円"
        '
        'chkJutakuKariireKinTokuteiKbn1
        '
        Me.chkJutakuKariireKinTokuteiKbn1.Location = New System.Drawing.Point(520, 372)
        Me.chkJutakuKariireKinTokuteiKbn1.Name = "chkJutakuKariireKinTokuteiKbn1"
        Me.chkJutakuKariireKinTokuteiKbn1.Size = New System.Drawing.Size(54, 20)
        Me.chkJutakuKariireKinTokuteiKbn1.TabIndex = 38
        Me.chkJutakuKariireKinTokuteiKbn1.Text = "特定"
        '
        'cboJutakuKariireKinTokubetsuKojoKbn1
        '
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.DropDownWidth = 426
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.HighlightText = CType(1, GrapeCity.Win.Input.HighlightText)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "", Nothing, "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "住", "一般の住宅借入金特別控除(増改築含む)", "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "増", "特定増改築等特別控除", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "認", "認定住宅の新築等に係る特別控除(増改築を含む)の適用", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "震", "東日本大震災による住宅の再取得等に係る特別控除", Nothing, System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.ListBoxStyle = CType(4, GrapeCity.Win.Input.ListBoxStyle)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Location = New System.Drawing.Point(464, 372)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.MaxLength = 2
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Name = "cboJutakuKariireKinTokubetsuKojoKbn1"
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Size = New System.Drawing.Size(40, 20)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.TabIndex = 37
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.TextHAlign = CType(2, GrapeCity.Win.Input.AlignHorizontal)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboJutakuKariireKinTokubetsuKojoKbn1.Value = ""
        '
        'lblJutakuKariireKinTokubetsuKojoKbn1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Appearance = Appearance12
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Location = New System.Drawing.Point(390, 372)
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Name = "lblJutakuKariireKinTokubetsuKojoKbn1"
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Size = New System.Drawing.Size(68, 20)
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.TabIndex = 650
        Me.lblJutakuKariireKinTokubetsuKojoKbn1.Text = "適用区分"
        '
        'txtKyojuKaishiYmd1
        '
        Me.txtKyojuKaishiYmd1.Day = 0
        Me.txtKyojuKaishiYmd1.DefaultValue = New Date(CType(0, Long))
        Me.txtKyojuKaishiYmd1.Era = "平成"
        Me.txtKyojuKaishiYmd1.EraNumber = 4
        Me.txtKyojuKaishiYmd1.EraSetting = True
        Me.txtKyojuKaishiYmd1.Location = New System.Drawing.Point(113, 372)
        Me.txtKyojuKaishiYmd1.Month = 0
        Me.txtKyojuKaishiYmd1.Name = "txtKyojuKaishiYmd1"
        Me.txtKyojuKaishiYmd1.Size = New System.Drawing.Size(192, 20)
        Me.txtKyojuKaishiYmd1.TabIndex = 36
        Me.txtKyojuKaishiYmd1.Value = New Date(CType(0, Long))
        Me.txtKyojuKaishiYmd1.Year = 0
        '
        'lblJutakuKariireKinNenmatsuZandaka
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinNenmatsuZandaka.Appearance = Appearance13
        Me.lblJutakuKariireKinNenmatsuZandaka.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinNenmatsuZandaka.Location = New System.Drawing.Point(676, 346)
        Me.lblJutakuKariireKinNenmatsuZandaka.Name = "lblJutakuKariireKinNenmatsuZandaka"
        Me.lblJutakuKariireKinNenmatsuZandaka.Size = New System.Drawing.Size(166, 20)
        Me.lblJutakuKariireKinNenmatsuZandaka.TabIndex = 648
        Me.lblJutakuKariireKinNenmatsuZandaka.Text = "住宅借入金等年末残高"
        '
        'lblJutakuKariireKinTokubetsuKojoKbn
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Appearance = Appearance14
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Location = New System.Drawing.Point(391, 346)
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Name = "lblJutakuKariireKinTokubetsuKojoKbn"
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Size = New System.Drawing.Size(192, 20)
        Me.lblJutakuKariireKinTokubetsuKojoKbn.TabIndex = 647
        Me.lblJutakuKariireKinTokubetsuKojoKbn.Text = "住宅借入金等特別控除区分"
        '
        'lblKyojuKaishiYmd
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKyojuKaishiYmd.Appearance = Appearance15
        Me.lblKyojuKaishiYmd.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKyojuKaishiYmd.Location = New System.Drawing.Point(154, 346)
        Me.lblKyojuKaishiYmd.Name = "lblKyojuKaishiYmd"
        Me.lblKyojuKaishiYmd.Size = New System.Drawing.Size(114, 20)
        Me.lblKyojuKaishiYmd.TabIndex = 646
        Me.lblKyojuKaishiYmd.Text = "居住開始年月日"
        '
        'JalnorexLine44
        '
        Me.JalnorexLine44.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Bottom
        Me.JalnorexLine44.Location = New System.Drawing.Point(72, 366)
        Me.JalnorexLine44.Name = "JalnorexLine44"
        Me.JalnorexLine44.Size = New System.Drawing.Size(828, 1)
        Me.JalnorexLine44.TabIndex = 645
        Me.JalnorexLine44.TabStop = False
        '
        'JalnorexLine37
        '
        Me.JalnorexLine37.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine37.Location = New System.Drawing.Point(72, 287)
        Me.JalnorexLine37.Name = "JalnorexLine37"
        Me.JalnorexLine37.Size = New System.Drawing.Size(1, 139)
        Me.JalnorexLine37.TabIndex = 619
        Me.JalnorexLine37.TabStop = False
        '
        'lblJutakuKariireKin4
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKin4.Appearance = Appearance16
        Me.lblJutakuKariireKin4.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKin4.Location = New System.Drawing.Point(16, 398)
        Me.lblJutakuKariireKin4.Name = "lblJutakuKariireKin4"
        Me.lblJutakuKariireKin4.Size = New System.Drawing.Size(50, 20)
        Me.lblJutakuKariireKin4.TabIndex = 644
        Me.lblJutakuKariireKin4.Text = "の内訳"
        '
        'lblJutakuKariireKin3
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKin3.Appearance = Appearance17
        Me.lblJutakuKariireKin3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKin3.Location = New System.Drawing.Point(5, 383)
        Me.lblJutakuKariireKin3.Name = "lblJutakuKariireKin3"
        Me.lblJutakuKariireKin3.Size = New System.Drawing.Size(68, 20)
        Me.lblJutakuKariireKin3.TabIndex = 643
        Me.lblJutakuKariireKin3.Text = "控除の額"
        '
        'lblJutakuKariireKin2
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKin2.Appearance = Appearance18
        Me.lblJutakuKariireKin2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKin2.Location = New System.Drawing.Point(5, 368)
        Me.lblJutakuKariireKin2.Name = "lblJutakuKariireKin2"
        Me.lblJutakuKariireKin2.Size = New System.Drawing.Size(68, 20)
        Me.lblJutakuKariireKin2.TabIndex = 642
        Me.lblJutakuKariireKin2.Text = "金等特別"
        '
        'lblJutakuKariireKin1
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblJutakuKariireKin1.Appearance = Appearance19
        Me.lblJutakuKariireKin1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJutakuKariireKin1.Location = New System.Drawing.Point(5, 352)
        Me.lblJutakuKariireKin1.Name = "lblJutakuKariireKin1"
        Me.lblJutakuKariireKin1.Size = New System.Drawing.Size(68, 20)
        Me.lblJutakuKariireKin1.TabIndex = 641
        Me.lblJutakuKariireKin1.Text = "住宅借入"
        '
        'JalnorexLine43
        '
        Me.JalnorexLine43.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine43.Location = New System.Drawing.Point(734, 287)
        Me.JalnorexLine43.Name = "JalnorexLine43"
        Me.JalnorexLine43.Size = New System.Drawing.Size(1, 56)
        Me.JalnorexLine43.TabIndex = 640
        Me.JalnorexLine43.TabStop = False
        '
        'JalnorexLine42
        '
        Me.JalnorexLine42.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine42.Location = New System.Drawing.Point(569, 287)
        Me.JalnorexLine42.Name = "JalnorexLine42"
        Me.JalnorexLine42.Size = New System.Drawing.Size(1, 56)
        Me.JalnorexLine42.TabIndex = 639
        Me.JalnorexLine42.TabStop = False
        '
        'JalnorexLine41
        '
        Me.JalnorexLine41.LineType = Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.JalnorexLine41.Location = New System.Drawing.Point(403, 287)
        Me.JalnorexLine41.Name = "JalnorexLine41"
        Me.JalnorexLine41.Size = New System.Drawing.Size(1, 56)
        Me.JalnorexLine41.TabIndex = 638
        Me.JalnorexLine41.TabStop = False
        '
        'lblYen15
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblYen15.Appearance = Appearance20
        Me.lblYen15.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYen15.Location = New System.Drawing.Point(878, 313)
        Me.lblYen15.Name = "lblYen15"
        Me.lblYen15.Size = New System.Drawing.Size(20, 20)
        Me.lblYen15.TabIndex = 637
        Me.lblYen15.Text = "円"
        '
        'txtKojinNenkinHokenryoOld
        '
        Me.txtKojinNenkinHokenryoOld.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
    End Sub

End Class

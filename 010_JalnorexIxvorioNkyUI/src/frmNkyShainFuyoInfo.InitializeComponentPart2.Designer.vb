Partial Public Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface, NkyJalnorexGuide2Interface

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance398 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance393 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance384 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance385 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance386 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance387 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance388 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance389 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance390 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance391 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance392 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance394 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance395 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance396 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance397 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance383 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance382 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance381 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        '
        'txtHaiAge
        '
        Me.txtHaiAge.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiAge.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtHaiAge.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##,###,##0", "", "", "-", "", "0", "")
        Me.txtHaiAge.Location = New System.Drawing.Point(549, 79)
        Me.txtHaiAge.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.txtHaiAge.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtHaiAge.Name = "txtHaiAge"
        Me.txtHaiAge.ReadOnly = True
        Me.txtHaiAge.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHaiAge.Size = New System.Drawing.Size(28, 24)
        Me.txtHaiAge.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiAge.TabIndex = 8
        Me.txtHaiAge.TabStop = False
        Me.txtHaiAge.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtHaiAge.Value = Nothing
        '
        'txtHaiBirthday
        '
        Me.txtHaiBirthday.Day = 0
        Me.txtHaiBirthday.DefaultValue = New Date(CType(0, Long))
        Me.txtHaiBirthday.Era = ""
        Me.txtHaiBirthday.EraNumber = 0
        Me.txtHaiBirthday.EraRangeDate = New Date(CType(0, Long))
        Me.txtHaiBirthday.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtHaiBirthday.Location = New System.Drawing.Point(353, 79)
        Me.txtHaiBirthday.Month = 0
        Me.txtHaiBirthday.Name = "txtHaiBirthday"
        Me.txtHaiBirthday.Size = New System.Drawing.Size(192, 24)
        Me.txtHaiBirthday.TabIndex = 7
        Me.txtHaiBirthday.Value = New Date(CType(0, Long))
        Me.txtHaiBirthday.Year = 0
        '
        'pnlHaiDoitsuSeikeiKbn
        '
        Me.pnlHaiDoitsuSeikeiKbn.Controls.Add(Me.lblHaiDoitsuSeikeiKbnColon)
        Me.pnlHaiDoitsuSeikeiKbn.Controls.Add(Me.lblHaiDoitsuSeikeiKbn)
        Me.pnlHaiDoitsuSeikeiKbn.Controls.Add(Me.optHaiDoitsuSeikeiKbn0)
        Me.pnlHaiDoitsuSeikeiKbn.Controls.Add(Me.optHaiDoitsuSeikeiKbn1)
        Me.pnlHaiDoitsuSeikeiKbn.Location = New System.Drawing.Point(368, 44)
        Me.pnlHaiDoitsuSeikeiKbn.Name = "pnlHaiDoitsuSeikeiKbn"
        Me.pnlHaiDoitsuSeikeiKbn.Size = New System.Drawing.Size(246, 32)
        Me.pnlHaiDoitsuSeikeiKbn.TabIndex = 6
        '
        'lblHaiDoitsuSeikeiKbnColon
        '
        Appearance398.TextVAlignAsString = "Middle"
        Me.lblHaiDoitsuSeikeiKbnColon.Appearance = Appearance398
        Me.lblHaiDoitsuSeikeiKbnColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiDoitsuSeikeiKbnColon.JustifyFull = True
        Me.lblHaiDoitsuSeikeiKbnColon.Location = New System.Drawing.Point(90, 4)
        Me.lblHaiDoitsuSeikeiKbnColon.Name = "lblHaiDoitsuSeikeiKbnColon"
        Me.lblHaiDoitsuSeikeiKbnColon.Size = New System.Drawing.Size(16, 24)
        Me.lblHaiDoitsuSeikeiKbnColon.TabIndex = 0
        Me.lblHaiDoitsuSeikeiKbnColon.Text = "："
        '
        'lblHaiDoitsuSeikeiKbn
        '
        Appearance393.TextVAlignAsString = "Middle"
        Me.lblHaiDoitsuSeikeiKbn.Appearance = Appearance393
        Me.lblHaiDoitsuSeikeiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiDoitsuSeikeiKbn.JustifyFull = True
        Me.lblHaiDoitsuSeikeiKbn.Location = New System.Drawing.Point(31, 4)
        Me.lblHaiDoitsuSeikeiKbn.Name = "lblHaiDoitsuSeikeiKbn"
        Me.lblHaiDoitsuSeikeiKbn.Size = New System.Drawing.Size(58, 24)
        Me.lblHaiDoitsuSeikeiKbn.TabIndex = 1766
        Me.lblHaiDoitsuSeikeiKbn.Text = "同一生計"
        '
        'optHaiDoitsuSeikeiKbn0
        '
        Me.optHaiDoitsuSeikeiKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaiDoitsuSeikeiKbn0.Location = New System.Drawing.Point(166, 4)
        Me.optHaiDoitsuSeikeiKbn0.Name = "optHaiDoitsuSeikeiKbn0"
        Me.optHaiDoitsuSeikeiKbn0.Size = New System.Drawing.Size(74, 24)
        Me.optHaiDoitsuSeikeiKbn0.TabIndex = 1
        Me.optHaiDoitsuSeikeiKbn0.Text = "対象外"
        '
        'optHaiDoitsuSeikeiKbn1
        '
        Me.optHaiDoitsuSeikeiKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaiDoitsuSeikeiKbn1.Location = New System.Drawing.Point(106, 4)
        Me.optHaiDoitsuSeikeiKbn1.Name = "optHaiDoitsuSeikeiKbn1"
        Me.optHaiDoitsuSeikeiKbn1.Size = New System.Drawing.Size(58, 24)
        Me.optHaiDoitsuSeikeiKbn1.TabIndex = 0
        Me.optHaiDoitsuSeikeiKbn1.Text = "対象"
        '
        'lblHaiKokugaiFuyoKbn
        '
        Appearance384.TextVAlignAsString = "Middle"
        Me.lblHaiKokugaiFuyoKbn.Appearance = Appearance384
        Me.lblHaiKokugaiFuyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiKokugaiFuyoKbn.JustifyFull = True
        Me.lblHaiKokugaiFuyoKbn.Location = New System.Drawing.Point(616, 20)
        Me.lblHaiKokugaiFuyoKbn.Name = "lblHaiKokugaiFuyoKbn"
        Me.lblHaiKokugaiFuyoKbn.Size = New System.Drawing.Size(64, 24)
        Me.lblHaiKokugaiFuyoKbn.TabIndex = 1770
        Me.lblHaiKokugaiFuyoKbn.Text = "国外居住"
        '
        'pnlGensenKojoTaisho
        '
        Me.pnlGensenKojoTaisho.Controls.Add(Me.lblColon11)
        Me.pnlGensenKojoTaisho.Controls.Add(Me.lblGensenKojoTaisho)
        Me.pnlGensenKojoTaisho.Controls.Add(Me.optHaiKbn3)
        Me.pnlGensenKojoTaisho.Controls.Add(Me.optHaiKbn2)
        Me.pnlGensenKojoTaisho.Location = New System.Drawing.Point(368, 16)
        Me.pnlGensenKojoTaisho.Name = "pnlGensenKojoTaisho"
        Me.pnlGensenKojoTaisho.Size = New System.Drawing.Size(246, 32)
        Me.pnlGensenKojoTaisho.TabIndex = 5
        '
        'lblColon11
        '
        Appearance385.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance385
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(90, 4)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 0
        Me.lblColon11.Text = "："
        '
        'lblGensenKojoTaisho
        '
        Appearance386.TextVAlignAsString = "Middle"
        Me.lblGensenKojoTaisho.Appearance = Appearance386
        Me.lblGensenKojoTaisho.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblGensenKojoTaisho.JustifyFull = True
        Me.lblGensenKojoTaisho.Location = New System.Drawing.Point(3, 4)
        Me.lblGensenKojoTaisho.Name = "lblGensenKojoTaisho"
        Me.lblGensenKojoTaisho.Size = New System.Drawing.Size(86, 24)
        Me.lblGensenKojoTaisho.TabIndex = 1766
        Me.lblGensenKojoTaisho.Text = "源泉控除対象"
        '
        'optHaiKbn3
        '
        Me.optHaiKbn3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaiKbn3.Location = New System.Drawing.Point(166, 4)
        Me.optHaiKbn3.Name = "optHaiKbn3"
        Me.optHaiKbn3.Size = New System.Drawing.Size(74, 24)
        Me.optHaiKbn3.TabIndex = 1
        Me.optHaiKbn3.Text = "対象外"
        '
        'optHaiKbn2
        '
        Me.optHaiKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaiKbn2.Location = New System.Drawing.Point(106, 4)
        Me.optHaiKbn2.Name = "optHaiKbn2"
        Me.optHaiKbn2.Size = New System.Drawing.Size(58, 24)
        Me.optHaiKbn2.TabIndex = 0
        Me.optHaiKbn2.Text = "対象"
        '
        'cboHaiKokugaiFuyoKbn
        '
        Me.cboHaiKokugaiFuyoKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.FocusUp
        Me.cboHaiKokugaiFuyoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHaiKokugaiFuyoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHaiKokugaiFuyoKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboHaiKokugaiFuyoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当する", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboHaiKokugaiFuyoKbn.Location = New System.Drawing.Point(692, 20)
        Me.cboHaiKokugaiFuyoKbn.Name = "cboHaiKokugaiFuyoKbn"
        Me.cboHaiKokugaiFuyoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboHaiKokugaiFuyoKbn.Size = New System.Drawing.Size(136, 24)
        Me.cboHaiKokugaiFuyoKbn.TabIndex = 9
        Me.cboHaiKokugaiFuyoKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboHaiKokugaiFuyoKbn.Value = ""
        '
        'lblHaiKokugaiFuyoKbnColon
        '
        Appearance387.TextVAlignAsString = "Middle"
        Me.lblHaiKokugaiFuyoKbnColon.Appearance = Appearance387
        Me.lblHaiKokugaiFuyoKbnColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiKokugaiFuyoKbnColon.JustifyFull = True
        Me.lblHaiKokugaiFuyoKbnColon.Location = New System.Drawing.Point(679, 20)
        Me.lblHaiKokugaiFuyoKbnColon.Name = "lblHaiKokugaiFuyoKbnColon"
        Me.lblHaiKokugaiFuyoKbnColon.Size = New System.Drawing.Size(16, 24)
        Me.lblHaiKokugaiFuyoKbnColon.TabIndex = 1771
        Me.lblHaiKokugaiFuyoKbnColon.Text = "："
        '
        'txtHaiNameFurigana
        '
        Me.txtHaiNameFurigana.ControlEffect = GrapeCity.Win.Input.ControlEffect.FocusUp
        Me.txtHaiNameFurigana.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiNameFurigana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtHaiNameFurigana.Format = "H"
        Me.txtHaiNameFurigana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtHaiNameFurigana.Location = New System.Drawing.Point(60, 81)
        Me.txtHaiNameFurigana.MaxLength = 30
        Me.txtHaiNameFurigana.Name = "txtHaiNameFurigana"
        Me.txtHaiNameFurigana.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHaiNameFurigana.Size = New System.Drawing.Size(248, 24)
        Me.txtHaiNameFurigana.TabIndex = 2
        Me.txtHaiNameFurigana.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblHaiNameFuriganaColon
        '
        Appearance388.TextVAlignAsString = "Middle"
        Me.lblHaiNameFuriganaColon.Appearance = Appearance388
        Me.lblHaiNameFuriganaColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiNameFuriganaColon.JustifyFull = True
        Me.lblHaiNameFuriganaColon.Location = New System.Drawing.Point(47, 81)
        Me.lblHaiNameFuriganaColon.Name = "lblHaiNameFuriganaColon"
        Me.lblHaiNameFuriganaColon.Size = New System.Drawing.Size(16, 24)
        Me.lblHaiNameFuriganaColon.TabIndex = 1768
        Me.lblHaiNameFuriganaColon.Text = "："
        '
        'lblHaiNameFurigana
        '
        Appearance389.TextVAlignAsString = "Middle"
        Me.lblHaiNameFurigana.Appearance = Appearance389
        Me.lblHaiNameFurigana.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiNameFurigana.Location = New System.Drawing.Point(12, 81)
        Me.lblHaiNameFurigana.Name = "lblHaiNameFurigana"
        Me.lblHaiNameFurigana.Size = New System.Drawing.Size(42, 24)
        Me.lblHaiNameFurigana.TabIndex = 1767
        Me.lblHaiNameFurigana.Text = "ﾌﾘｶﾞﾅ"
        '
        'lblHaiMyNumber
        '
        Appearance390.TextVAlignAsString = "Middle"
        Me.lblHaiMyNumber.Appearance = Appearance390
        Me.lblHaiMyNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiMyNumber.JustifyFull = True
        Me.lblHaiMyNumber.Location = New System.Drawing.Point(127, 19)
        Me.lblHaiMyNumber.Name = "lblHaiMyNumber"
        Me.lblHaiMyNumber.Size = New System.Drawing.Size(70, 24)
        Me.lblHaiMyNumber.TabIndex = 1763
        Me.lblHaiMyNumber.Text = "ﾏｲﾅﾝﾊﾞｰ"
        '
        'lblHaiMyNumberStatus
        '
        Appearance391.BackColor = System.Drawing.Color.Pink
        Appearance391.TextHAlignAsString = "Center"
        Appearance391.TextVAlignAsString = "Middle"
        Me.lblHaiMyNumberStatus.Appearance = Appearance391
        Me.lblHaiMyNumberStatus.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaiMyNumberStatus.Location = New System.Drawing.Point(205, 19)
        Me.lblHaiMyNumberStatus.Name = "lblHaiMyNumberStatus"
        Me.lblHaiMyNumberStatus.Size = New System.Drawing.Size(58, 24)
        Me.lblHaiMyNumberStatus.TabIndex = 1765
        Me.lblHaiMyNumberStatus.Text = "未入力"
        '
        'btnHaiMyNumberClear
        '
        Me.btnHaiMyNumberClear.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnHaiMyNumberClear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHaiMyNumberClear.Location = New System.Drawing.Point(314, 19)
        Me.btnHaiMyNumberClear.Name = "btnHaiMyNumberClear"
        Me.btnHaiMyNumberClear.Size = New System.Drawing.Size(48, 24)
        Me.btnHaiMyNumberClear.TabIndex = 4
        Me.btnHaiMyNumberClear.Text = "クリア"
        Me.btnHaiMyNumberClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnHaiMyNumberInput
        '
        Me.btnHaiMyNumberInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnHaiMyNumberInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnHaiMyNumberInput.Location = New System.Drawing.Point(265, 19)
        Me.btnHaiMyNumberInput.Name = "btnHaiMyNumberInput"
        Me.btnHaiMyNumberInput.Size = New System.Drawing.Size(48, 24)
        Me.btnHaiMyNumberInput.TabIndex = 3
        Me.btnHaiMyNumberInput.Text = "入力"
        Me.btnHaiMyNumberInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'opt_grpPanel
        '
        Me.opt_grpPanel.Controls.Add(Me.optHaigushaAri)
        Me.opt_grpPanel.Controls.Add(Me.optHaiKbn1)
        Me.opt_grpPanel.Location = New System.Drawing.Point(8, 16)
        Me.opt_grpPanel.Name = "opt_grpPanel"
        Me.opt_grpPanel.Size = New System.Drawing.Size(118, 32)
        Me.opt_grpPanel.TabIndex = 0
        '
        'optHaigushaAri
        '
        Me.optHaigushaAri.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaigushaAri.Location = New System.Drawing.Point(58, 4)
        Me.optHaigushaAri.Name = "optHaigushaAri"
        Me.optHaigushaAri.Size = New System.Drawing.Size(58, 24)
        Me.optHaigushaAri.TabIndex = 1
        Me.optHaigushaAri.Text = "有り"
        '
        'optHaiKbn1
        '
        Me.optHaiKbn1.Checked = True
        Me.optHaiKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optHaiKbn1.Location = New System.Drawing.Point(4, 4)
        Me.optHaiKbn1.Name = "optHaiKbn1"
        Me.optHaiKbn1.Size = New System.Drawing.Size(58, 24)
        Me.optHaiKbn1.TabIndex = 0
        Me.optHaiKbn1.TabStop = True
        Me.optHaiKbn1.Text = "無し"
        '
        'cboHaiShogaiKbn
        '
        Me.cboHaiShogaiKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.FocusUp
        Me.cboHaiShogaiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHaiShogaiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHaiShogaiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboHaiShogaiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "障害者", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "特別障害者", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "同居特別障害者", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboHaiShogaiKbn.Location = New System.Drawing.Point(692, 49)
        Me.cboHaiShogaiKbn.Name = "cboHaiShogaiKbn"
        Me.cboHaiShogaiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboHaiShogaiKbn.Size = New System.Drawing.Size(136, 24)
        Me.cboHaiShogaiKbn.TabIndex = 10
        Me.cboHaiShogaiKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboHaiShogaiKbn.Value = ""
        '
        'lblColon10
        '
        Appearance392.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance392
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(679, 49)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 1762
        Me.lblColon10.Text = "："
        '
        'lblHaiShogaiKbn
        '
        Appearance394.TextVAlignAsString = "Middle"
        Me.lblHaiShogaiKbn.Appearance = Appearance394
        Me.lblHaiShogaiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiShogaiKbn.JustifyFull = True
        Me.lblHaiShogaiKbn.Location = New System.Drawing.Point(632, 49)
        Me.lblHaiShogaiKbn.Name = "lblHaiShogaiKbn"
        Me.lblHaiShogaiKbn.Size = New System.Drawing.Size(48, 24)
        Me.lblHaiShogaiKbn.TabIndex = 1761
        Me.lblHaiShogaiKbn.Text = "障害者"
        '
        'cboHaiRojinKbn
        '
        Me.cboHaiRojinKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.FocusUp
        Me.cboHaiRojinKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHaiRojinKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboHaiRojinKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboHaiRojinKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当しない", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "該当する", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "自動判断", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboHaiRojinKbn.Location = New System.Drawing.Point(692, 79)
        Me.cboHaiRojinKbn.Name = "cboHaiRojinKbn"
        Me.cboHaiRojinKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboHaiRojinKbn.Size = New System.Drawing.Size(136, 24)
        Me.cboHaiRojinKbn.TabIndex = 11
        Me.cboHaiRojinKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboHaiRojinKbn.Value = ""
        '
        'lblColon9
        '
        Appearance395.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance395
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(679, 79)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 1759
        Me.lblColon9.Text = "："
        '
        'lblHaiRojinKbn
        '
        Appearance396.TextVAlignAsString = "Middle"
        Me.lblHaiRojinKbn.Appearance = Appearance396
        Me.lblHaiRojinKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiRojinKbn.JustifyFull = True
        Me.lblHaiRojinKbn.Location = New System.Drawing.Point(616, 79)
        Me.lblHaiRojinKbn.Name = "lblHaiRojinKbn"
        Me.lblHaiRojinKbn.Size = New System.Drawing.Size(64, 24)
        Me.lblHaiRojinKbn.TabIndex = 1758
        Me.lblHaiRojinKbn.Text = "老人区分"
        '
        'lblAge
        '
        Appearance397.TextVAlignAsString = "Middle"
        Me.lblAge.Appearance = Appearance397
        Me.lblAge.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblAge.JustifyFull = True
        Me.lblAge.Location = New System.Drawing.Point(581, 79)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.Size = New System.Drawing.Size(24, 24)
        Me.lblAge.TabIndex = 1757
        Me.lblAge.Text = "歳"
        '
        'lblColon8
        '
        Appearance218.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance218
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(341, 79)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1754
        Me.lblColon8.Text = "："
        '
        'lblHaiBirthday
        '
        Appearance222.TextVAlignAsString = "Middle"
        Me.lblHaiBirthday.Appearance = Appearance222
        Me.lblHaiBirthday.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHaiBirthday.Location = New System.Drawing.Point(315, 76)
        Me.lblHaiBirthday.Name = "lblHaiBirthday"
        Me.lblHaiBirthday.Size = New System.Drawing.Size(30, 30)
        Me.lblHaiBirthday.TabIndex = 1753
        Me.lblHaiBirthday.Text = "生年" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "月日"
        '
        'txtHaiName
        '
        Me.txtHaiName.ControlEffect = GrapeCity.Win.Input.ControlEffect.FocusUp
        Me.txtHaiName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtHaiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtHaiName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtHaiName.Location = New System.Drawing.Point(60, 48)
        Me.txtHaiName.MaxLength = 30
        Me.txtHaiName.Name = "txtHaiName"
        Me.txtHaiName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtHaiName.Size = New System.Drawing.Size(248, 24)
        Me.txtHaiName.TabIndex = 1
        Me.txtHaiName.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'lblColon7
        '
        Appearance383.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance383
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(47, 48)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1744
        Me.lblColon7.Text = "："
        '
        'lblHaiName
        '
        Appearance382.TextVAlignAsString = "Middle"
        Me.lblHaiName.Appearance = Appearance382
        Me.lblHaiName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiName.Location = New System.Drawing.Point(16, 48)
        Me.lblHaiName.Name = "lblHaiName"
        Me.lblHaiName.Size = New System.Drawing.Size(38, 24)
        Me.lblHaiName.TabIndex = 1743
        Me.lblHaiName.Text = "氏名"
        '
        'lblHaiMyNumberColon
        '
        Appearance381.TextVAlignAsString = "Middle"
        Me.lblHaiMyNumberColon.Appearance = Appearance381
        Me.lblHaiMyNumberColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblHaiMyNumberColon.JustifyFull = True
        Me.lblHaiMyNumberColon.Location = New System.Drawing.Point(194, 19)
        Me.lblHaiMyNumberColon.Name = "lblHaiMyNumberColon"
        Me.lblHaiMyNumberColon.Size = New System.Drawing.Size(16, 24)
        Me.lblHaiMyNumberColon.TabIndex = 1764
        Me.lblHaiMyNumberColon.Text = "："
        '
        'grbFuyo
        '
        Me.grbFuyo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grbFuyo.Controls.Add(Me.btnFuyoMyNumberAllClear)
        Me.grbFuyo.Controls.Add(Me.btnFuyoMyNumberInput)
        Me.grbFuyo.Controls.Add(Me.chkFuyosuHyoji)
        Me.grbFuyo.Controls.Add(Me.pnlFuyoInfo)
        Me.grbFuyo.Controls.Add(Me.linRight)
        Me.grbFuyo.Controls.Add(Me.linLeft)
        Me.grbFuyo.Controls.Add(Me.linBottom)
        Me.grbFuyo.Controls.Add(Me.linTop)
        Me.grbFuyo.Controls.Add(Me.dgdFuyoSha)
        Me.grbFuyo.Controls.Add(Me.txtFuyosuHyoji)
        Me.grbFuyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance219.ForeColor = System.Drawing.Color.Blue
        Me.grbFuyo.HeaderAppearance = Appearance219
        Me.grbFuyo.Location = New System.Drawing.Point(8, 250)
        Me.grbFuyo.Name = "grbFuyo"
        Me.grbFuyo.Size = New System.Drawing.Size(832, 272)
        Me.grbFuyo.TabIndex = 16
        Me.grbFuyo.Text = "扶養者"
        '
        'btnFuyoMyNumberAllClear
        '
        Me.btnFuyoMyNumberAllClear.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFuyoMyNumberAllClear.ExecuteEnterClick = False
        Me.btnFuyoMyNumberAllClear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFuyoMyNumberAllClear.Location = New System.Drawing.Point(385, 15)
        Me.btnFuyoMyNumberAllClear.MoveShiftEnter = True
        Me.btnFuyoMyNumberAllClear.Name = "btnFuyoMyNumberAllClear"
        Me.btnFuyoMyNumberAllClear.Size = New System.Drawing.Size(120, 24)
        Me.btnFuyoMyNumberAllClear.TabIndex = 16
        Me.btnFuyoMyNumberAllClear.Text = "マイナンバー全クリア"
        Me.btnFuyoMyNumberAllClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnFuyoMyNumberInput
        '
        Me.btnFuyoMyNumberInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnFuyoMyNumberInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnFuyoMyNumberInput.Location = New System.Drawing.Point(264, 15)
        Me.btnFuyoMyNumberInput.Name = "btnFuyoMyNumberInput"
        Me.btnFuyoMyNumberInput.Size = New System.Drawing.Size(120, 24)
        Me.btnFuyoMyNumberInput.TabIndex = 15
        Me.btnFuyoMyNumberInput.Text = "マイナンバー入力"
        Me.btnFuyoMyNumberInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'chkFuyosuHyoji
        '
        Me.chkFuyosuHyoji.Location = New System.Drawing.Point(16, 16)
        Me.chkFuyosuHyoji.Name = "chkFuyosuHyoji"
        Me.chkFuyosuHyoji.Size = New System.Drawing.Size(112, 24)
        Me.chkFuyosuHyoji.TabIndex = 14
        Me.chkFuyosuHyoji.Text = "扶養人数表示"
        '
        'pnlFuyoInfo
        '
        Me.pnlFuyoInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFuyoInfo.Controls.Add(Me.lblKojoTaishogai3)
        Me.pnlFuyoInfo.Controls.Add(Me.lblNensyoNinzu3)
        Me.pnlFuyoInfo.Controls.Add(Me.lblNensyoNinzu2)
        Me.pnlFuyoInfo.Controls.Add(Me.lblKojoTaishogai2)
        Me.pnlFuyoInfo.Controls.Add(Me.lblNensyoNinzu1)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoRoshinsu)
        Me.pnlFuyoInfo.Controls.Add(Me.lblKojoTaishogai1)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoShogaiTotal)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoShogaiTokuSu)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoShogaiDotokuSu)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoRoshingaisu)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoRojinsu)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoTokuteisu)
        Me.pnlFuyoInfo.Controls.Add(Me.lin2)
        Me.pnlFuyoInfo.Controls.Add(Me.lin10)
        Me.pnlFuyoInfo.Controls.Add(Me.lin9)
        Me.pnlFuyoInfo.Controls.Add(Me.lin8)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoShogaiDotokuSu)
        Me.pnlFuyoInfo.Controls.Add(Me.lin14)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoShogaiTokuSu)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoShogaiTotal)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoRojinsu)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoTokuteisu)
        Me.pnlFuyoInfo.Controls.Add(Me.lin7)
        Me.pnlFuyoInfo.Controls.Add(Me.lin6)
        Me.pnlFuyoInfo.Controls.Add(Me.lin4)
        Me.pnlFuyoInfo.Controls.Add(Me.lblUchi3)
        Me.pnlFuyoInfo.Controls.Add(Me.lin5)
        Me.pnlFuyoInfo.Controls.Add(Me.lin3)
        Me.pnlFuyoInfo.Controls.Add(Me.lin1)
        Me.pnlFuyoInfo.Controls.Add(Me.lin11)
        Me.pnlFuyoInfo.Controls.Add(Me.lin12)
        Me.pnlFuyoInfo.Controls.Add(Me.lin17)
        Me.pnlFuyoInfo.Controls.Add(Me.lin16)
        Me.pnlFuyoInfo.Controls.Add(Me.lin15)
        Me.pnlFuyoInfo.Controls.Add(Me.lblUchi2)
        Me.pnlFuyoInfo.Controls.Add(Me.lblUchi1)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoRoshinsu)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoRoshingaisu)
        Me.pnlFuyoInfo.Controls.Add(Me.lblFuyoTotal)
        Me.pnlFuyoInfo.Controls.Add(Me.lin13)
        Me.pnlFuyoInfo.Controls.Add(Me.txtFuyoTotal)
        Me.pnlFuyoInfo.Location = New System.Drawing.Point(640, 40)
        Me.pnlFuyoInfo.Name = "pnlFuyoInfo"
        Me.pnlFuyoInfo.Size = New System.Drawing.Size(184, 220)
        Me.pnlFuyoInfo.TabIndex = 18
        Me.pnlFuyoInfo.TabStop = True
        '
        'lblKojoTaishogai3
        '
        Appearance223.TextHAlignAsString = "Right"
        Appearance223.TextVAlignAsString = "Middle"
        Me.lblKojoTaishogai3.Appearance = Appearance223
    End Sub

End Class

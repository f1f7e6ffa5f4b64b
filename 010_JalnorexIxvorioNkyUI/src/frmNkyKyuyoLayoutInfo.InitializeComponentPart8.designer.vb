Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits Nky.UI.frmNkyTreePageBase

    ''' <summary>
    ''' ComponentPart8の初期化
    ''' </summary>
    ''' <remarks></remarks>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'gpbKintai
        '
        Me.gpbKintai.Controls.Add(Me.cboKintai20)
        Me.gpbKintai.Controls.Add(Me.txtKintai20)
        Me.gpbKintai.Controls.Add(Me.cboKintai21)
        Me.gpbKintai.Controls.Add(Me.txtKintai21)
        Me.gpbKintai.Controls.Add(Me.cboKintai13)
        Me.gpbKintai.Controls.Add(Me.txtKintai13)
        Me.gpbKintai.Controls.Add(Me.cboKintai34)
        Me.gpbKintai.Controls.Add(Me.txtKintai34)
        Me.gpbKintai.Controls.Add(Me.cboKintai35)
        Me.gpbKintai.Controls.Add(Me.txtKintai35)
        Me.gpbKintai.Controls.Add(Me.cboKintai36)
        Me.gpbKintai.Controls.Add(Me.txtKintai36)
        Me.gpbKintai.Controls.Add(Me.cboKintai26)
        Me.gpbKintai.Controls.Add(Me.txtKintai26)
        Me.gpbKintai.Controls.Add(Me.cboKintai27)
        Me.gpbKintai.Controls.Add(Me.txtKintai27)
        Me.gpbKintai.Controls.Add(Me.cboKintai28)
        Me.gpbKintai.Controls.Add(Me.txtKintai28)
        Me.gpbKintai.Controls.Add(Me.cboKintai29)
        Me.gpbKintai.Controls.Add(Me.txtKintai29)
        Me.gpbKintai.Controls.Add(Me.cboKintai30)
        Me.gpbKintai.Controls.Add(Me.txtKintai30)
        Me.gpbKintai.Controls.Add(Me.cboKintai31)
        Me.gpbKintai.Controls.Add(Me.txtKintai31)
        Me.gpbKintai.Controls.Add(Me.cboKintai32)
        Me.gpbKintai.Controls.Add(Me.txtKintai32)
        Me.gpbKintai.Controls.Add(Me.cboKintai33)
        Me.gpbKintai.Controls.Add(Me.txtKintai33)
        Me.gpbKintai.Controls.Add(Me.cboKintai25)
        Me.gpbKintai.Controls.Add(Me.txtKintai25)
        Me.gpbKintai.Location = New System.Drawing.Point(4, 54)
        Me.gpbKintai.Name = "gpbKintai"
        Me.gpbKintai.Size = New System.Drawing.Size(840, 150)
        Me.gpbKintai.TabIndex = 5
        '
        'lblKaniYoshikiKbn
        '
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.lblKaniYoshikiKbn.Appearance = Appearance1
        Me.lblKaniYoshikiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblKaniYoshikiKbn.Location = New System.Drawing.Point(232, 77)
        Me.lblKaniYoshikiKbn.Name = "lblKaniYoshikiKbn"
        Me.lblKaniYoshikiKbn.Size = New System.Drawing.Size(394, 37)
        Me.lblKaniYoshikiKbn.TabIndex = 1650
        Me.lblKaniYoshikiKbn.Text = "※簡易様式で使用不可の項目は画面に表示していません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　（勤怠／支給／控除）"
        '
        'pnlKani3
        '
        Me.pnlKani3.Location = New System.Drawing.Point(41, 99)
        Me.pnlKani3.Name = "pnlKani3"
        Me.pnlKani3.Size = New System.Drawing.Size(780, 42)
        Me.pnlKani3.TabIndex = 1649
        '
        'pnlKani2
        '
        Me.pnlKani2.Location = New System.Drawing.Point(41, 51)
        Me.pnlKani2.Name = "pnlKani2"
        Me.pnlKani2.Size = New System.Drawing.Size(780, 42)
        Me.pnlKani2.TabIndex = 1648
        '
        'pnlKani1
        '
        Me.pnlKani1.Location = New System.Drawing.Point(691, 4)
        Me.pnlKani1.Name = "pnlKani1"
        Me.pnlKani1.Size = New System.Drawing.Size(130, 41)
        Me.pnlKani1.TabIndex = 1647
        '
        'gpbShikyu
        '
        Me.gpbShikyu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbShikyu.Controls.Add(Me.pnlKani5)
        Me.gpbShikyu.Controls.Add(Me.pnlKani4)
        Me.gpbShikyu.Controls.Add(Me.lblShikyu)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu22)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu22)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu23)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu23)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu24)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu24)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu14)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu14)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu15)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu15)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu16)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu16)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu17)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu17)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu18)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu18)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu19)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu19)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu20)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu20)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu21)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu21)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu13)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu13)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu10)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu10)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu11)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu11)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu12)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu12)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu02)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu02)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu03)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu03)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu04)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu04)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu05)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu05)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu06)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu06)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu07)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu07)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu08)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu08)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu09)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu09)
        Me.gpbShikyu.Controls.Add(Me.cboShikyu01)
        Me.gpbShikyu.Controls.Add(Me.txtShikyu01)
        Me.gpbShikyu.Location = New System.Drawing.Point(4, 204)
        Me.gpbShikyu.Name = "gpbShikyu"
        Me.gpbShikyu.Size = New System.Drawing.Size(840, 102)
        Me.gpbShikyu.TabIndex = 78
        '
        'pnlKani5
        '
        Me.pnlKani5.Location = New System.Drawing.Point(626, 50)
        Me.pnlKani5.Name = "pnlKani5"
        Me.pnlKani5.Size = New System.Drawing.Size(129, 41)
        Me.pnlKani5.TabIndex = 1649
        '
        'pnlKani4
        '
        Me.pnlKani4.Location = New System.Drawing.Point(691, 4)
        Me.pnlKani4.Name = "pnlKani4"
        Me.pnlKani4.Size = New System.Drawing.Size(130, 41)
        Me.pnlKani4.TabIndex = 1648
        '
        'gpbKojo
        '
        Me.gpbKojo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.gpbKojo.Controls.Add(Me.pnlKani7)
        Me.gpbKojo.Controls.Add(Me.pnlKani6)
        Me.gpbKojo.Controls.Add(Me.cboKojiYobi)
        Me.gpbKojo.Controls.Add(Me.txtKojyoYobi)
        Me.gpbKojo.Controls.Add(Me.lblKojo)
        Me.gpbKojo.Controls.Add(Me.cboKojo34)
        Me.gpbKojo.Controls.Add(Me.txtKojo34)
        Me.gpbKojo.Controls.Add(Me.cboKojo35)
        Me.gpbKojo.Controls.Add(Me.txtKojo35)
        Me.gpbKojo.Controls.Add(Me.cboKojo36)
        Me.gpbKojo.Controls.Add(Me.txtKojo36)
        Me.gpbKojo.Controls.Add(Me.cboKojo26)
        Me.gpbKojo.Controls.Add(Me.txtKojo26)
        Me.gpbKojo.Controls.Add(Me.cboKojo27)
        Me.gpbKojo.Controls.Add(Me.txtKojo27)
        Me.gpbKojo.Controls.Add(Me.cboKojo28)
        Me.gpbKojo.Controls.Add(Me.txtKojo28)
        Me.gpbKojo.Controls.Add(Me.cboKojo29)
        Me.gpbKojo.Controls.Add(Me.txtKojo29)
        Me.gpbKojo.Controls.Add(Me.cboKojo30)
        Me.gpbKojo.Controls.Add(Me.txtKojo30)
        Me.gpbKojo.Controls.Add(Me.cboKojo31)
        Me.gpbKojo.Controls.Add(Me.txtKojo31)
        Me.gpbKojo.Controls.Add(Me.cboKojo32)
        Me.gpbKojo.Controls.Add(Me.txtKojo32)
        Me.gpbKojo.Controls.Add(Me.cboKojo33)
        Me.gpbKojo.Controls.Add(Me.txtKojo33)
        Me.gpbKojo.Controls.Add(Me.cboKojo25)
        Me.gpbKojo.Controls.Add(Me.txtKojo25)
        Me.gpbKojo.Controls.Add(Me.cboKojo22)
        Me.gpbKojo.Controls.Add(Me.txtKojo22)
        Me.gpbKojo.Controls.Add(Me.cboKojo23)
        Me.gpbKojo.Controls.Add(Me.txtKojo23)
        Me.gpbKojo.Controls.Add(Me.cboKojo14)
        Me.gpbKojo.Controls.Add(Me.txtKojo14)
        Me.gpbKojo.Controls.Add(Me.cboKojo15)
        Me.gpbKojo.Controls.Add(Me.txtKojo15)
        Me.gpbKojo.Controls.Add(Me.cboKojo16)
        Me.gpbKojo.Controls.Add(Me.txtKojo16)
        Me.gpbKojo.Controls.Add(Me.cboKojo17)
        Me.gpbKojo.Controls.Add(Me.txtKojo17)
        Me.gpbKojo.Controls.Add(Me.cboKojo18)
        Me.gpbKojo.Controls.Add(Me.txtKojo18)
        Me.gpbKojo.Controls.Add(Me.cboKojo19)
        Me.gpbKojo.Controls.Add(Me.txtKojo19)
        Me.gpbKojo.Controls.Add(Me.cboKojo20)
        Me.gpbKojo.Controls.Add(Me.txtKojo20)
        Me.gpbKojo.Controls.Add(Me.cboKojo21)
        Me.gpbKojo.Controls.Add(Me.txtKojo21)
        Me.gpbKojo.Controls.Add(Me.cboKojo13)
        Me.gpbKojo.Controls.Add(Me.txtKojo13)
        Me.gpbKojo.Controls.Add(Me.cboKojo02)
        Me.gpbKojo.Controls.Add(Me.txtKojo02)
        Me.gpbKojo.Controls.Add(Me.cboKojo03)
        Me.gpbKojo.Controls.Add(Me.txtKojo03)
        Me.gpbKojo.Controls.Add(Me.cboKojo04)
        Me.gpbKojo.Controls.Add(Me.txtKojo04)
        Me.gpbKojo.Controls.Add(Me.cboKojo05)
        Me.gpbKojo.Controls.Add(Me.txtKojo05)
        Me.gpbKojo.Controls.Add(Me.cboKojo06)
        Me.gpbKojo.Controls.Add(Me.txtKojo06)
        Me.gpbKojo.Controls.Add(Me.cboKojo07)
        Me.gpbKojo.Controls.Add(Me.txtKojo07)
        Me.gpbKojo.Controls.Add(Me.cboKojo08)
        Me.gpbKojo.Controls.Add(Me.txtKojo08)
        Me.gpbKojo.Controls.Add(Me.cboKojo09)
        Me.gpbKojo.Controls.Add(Me.txtKojo09)
        Me.gpbKojo.Controls.Add(Me.cboKojo01)
        Me.gpbKojo.Controls.Add(Me.txtKojo01)
        Me.gpbKojo.Location = New System.Drawing.Point(4, 306)
        Me.gpbKojo.Name = "gpbKojo"
        Me.gpbKojo.Size = New System.Drawing.Size(840, 150)
        Me.gpbKojo.TabIndex = 127
        '
        'pnlKani7
        '
        Me.pnlKani7.Location = New System.Drawing.Point(41, 100)
        Me.pnlKani7.Name = "pnlKani7"
        Me.pnlKani7.Size = New System.Drawing.Size(584, 41)
        Me.pnlKani7.TabIndex = 1784
        '
        'pnlKani6
        '
        Me.pnlKani6.Location = New System.Drawing.Point(496, 52)
        Me.pnlKani6.Name = "pnlKani6"
        Me.pnlKani6.Size = New System.Drawing.Size(325, 42)
        Me.pnlKani6.TabIndex = 1783
        '
        'cboKojiYobi
        '
        Me.cboKojiYobi.BackColor = System.Drawing.SystemColors.Control
        Me.cboKojiYobi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKojiYobi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKojiYobi.Enabled = False
        Me.cboKojiYobi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKojiYobi.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboKojiYobi.Location = New System.Drawing.Point(560, 120)
        Me.cboKojiYobi.MaxDropDownItems = 100
        Me.cboKojiYobi.Name = "cboKojiYobi"
        Me.cboKojiYobi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKojiYobi.Size = New System.Drawing.Size(66, 21)
        Me.cboKojiYobi.TabIndex = 187
        Me.cboKojiYobi.TabStop = False
        Me.cboKojiYobi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKojiYobi.Value = ""
        '
        'txtKojyoYobi
        '
        Me.txtKojyoYobi.CausesValidation = False
        Me.txtKojyoYobi.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKojyoYobi.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Left, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKojyoYobi.EditMode = GrapeCity.Win.Input.EditMode.AutoSelect
        Me.txtKojyoYobi.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKojyoYobi.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtKojyoYobi.Location = New System.Drawing.Point(560, 100)
        Me.txtKojyoYobi.MaxLength = 10
        Me.txtKojyoYobi.Name = "txtKojyoYobi"
        Me.txtKojyoYobi.ReadOnly = True
        Me.txtKojyoYobi.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKojyoYobi.Size = New System.Drawing.Size(66, 21)
        Me.txtKojyoYobi.TabIndex = 186
        Me.txtKojyoYobi.TabStop = False
        Me.txtKojyoYobi.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Right
        Me.txtKojyoYobi.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        '
        'gpbOther
        '
        Me.gpbOther.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.gpbOther.Controls.Add(Me.lblOther)
        Me.gpbOther.Controls.Add(Me.cboOther01)
        Me.gpbOther.Controls.Add(Me.txtOther01)
        Me.gpbOther.Controls.Add(Me.cboOther02)
        Me.gpbOther.Controls.Add(Me.txtOther02)
        Me.gpbOther.Location = New System.Drawing.Point(4, 456)
        Me.gpbOther.Name = "gpbOther"
        Me.gpbOther.Size = New System.Drawing.Size(182, 52)
        Me.gpbOther.TabIndex = 194
        '
        'lblOther
        '
        Appearance2.BorderColor = System.Drawing.Color.SteelBlue
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblOther.Appearance = Appearance2
        Me.lblOther.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.lblOther.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblOther.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblOther.Location = New System.Drawing.Point(9, 4)
        Me.lblOther.Name = "lblOther"
        Me.lblOther.Size = New System.Drawing.Size(32, 41)
        Me.lblOther.TabIndex = 1781
        Me.lblOther.Text = ADJUST
        '
        'lblKoyouKbn2
        '
        Appearance3.ForeColor = System.Drawing.Color.Blue
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn2.Appearance = Appearance3
        Me.lblKoyouKbn2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn2.Location = New System.Drawing.Point(330, 26)
        Me.lblKoyouKbn2.Name = "lblKoyouKbn2"
        Me.lblKoyouKbn2.Size = New System.Drawing.Size(516, 24)
        Me.lblKoyouKbn2.TabIndex = 1658
        Me.lblKoyouKbn2.Text = "他の雇用区分の設定変更をおこなう場合は雇用区分リストから選択してください。"
        '
        'lblKoyouKbn1
        '
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKoyouKbn1.Appearance = Appearance4
        Me.lblKoyouKbn1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKoyouKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKoyouKbn1.Location = New System.Drawing.Point(330, 8)
        Me.lblKoyouKbn1.Name = "lblKoyouKbn1"
        Me.lblKoyouKbn1.Size = New System.Drawing.Size(232, 24)
        Me.lblKoyouKbn1.TabIndex = 1657
        Me.lblKoyouKbn1.Text = "雇用区分別に設定が必要です。"
        '
        'optKaniYoshikiKbn1
        '
        Me.optKaniYoshikiKbn1.AutoSize = True
        Me.optKaniYoshikiKbn1.Checked = True
        Me.optKaniYoshikiKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaniYoshikiKbn1.Location = New System.Drawing.Point(144, 4)
        Me.optKaniYoshikiKbn1.Name = "optKaniYoshikiKbn1"
        Me.optKaniYoshikiKbn1.Size = New System.Drawing.Size(57, 19)
        Me.optKaniYoshikiKbn1.TabIndex = 1
        Me.optKaniYoshikiKbn1.TabStop = True
        Me.optKaniYoshikiKbn1.Text = "簡易"
        Me.optKaniYoshikiKbn1.UseVisualStyleBackColor = True
        '
        'optKaniYoshikiKbn2
        '
        Me.optKaniYoshikiKbn2.AutoSize = True
        Me.optKaniYoshikiKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKaniYoshikiKbn2.Location = New System.Drawing.Point(200, 3)
        Me.optKaniYoshikiKbn2.Name = "optKaniYoshikiKbn2"
        Me.optKaniYoshikiKbn2.Size = New System.Drawing.Size(57, 19)
        Me.optKaniYoshikiKbn2.TabIndex = 2
        Me.optKaniYoshikiKbn2.TabStop = True
        Me.optKaniYoshikiKbn2.Text = "詳細"
        Me.optKaniYoshikiKbn2.UseVisualStyleBackColor = True
        '
        'btnImageHyoji
        '
        Me.btnImageHyoji.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnImageHyoji.ExecuteEnterClick = False
        Me.btnImageHyoji.Font = New System.Drawing.Font("MS UI Gothic", 7.8!)
        Me.btnImageHyoji.Location = New System.Drawing.Point(255, 2)
        Me.btnImageHyoji.MoveShiftEnter = True
        Me.btnImageHyoji.Name = "btnImageHyoji"
        Me.btnImageHyoji.Size = New System.Drawing.Size(70, 22)
        Me.btnImageHyoji.TabIndex = 3
        Me.btnImageHyoji.Text = "イメージ表示"
        Me.btnImageHyoji.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'ToolTip1
        '
        Me.ToolTip1.OwnerDraw = True
        '
        'frmNkyKyuyoLayoutInfo
        '
        Me.Controls.Add(Me.btnImageHyoji)
        Me.Controls.Add(Me.optKaniYoshikiKbn2)
        Me.Controls.Add(Me.optKaniYoshikiKbn1)
        Me.Controls.Add(Me.lblKoyouKbn2)
        Me.Controls.Add(Me.lblKoyouKbn1)
        Me.Controls.Add(Me.gpbOther)
        Me.Controls.Add(Me.gpbKojo)
        Me.Controls.Add(Me.gpbShikyu)
        Me.Controls.Add(Me.gpbKintai)
        Me.Controls.Add(Me.cboKoyouKbn)
        Me.Controls.Add(Me.lblKoyouKbn)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyKyuyoLayoutInfo"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.cboKoyouKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbKintai, 0)
        Me.Controls.SetChildIndex(Me.gpbShikyu, 0)
        Me.Controls.SetChildIndex(Me.gpbKojo, 0)
        Me.Controls.SetChildIndex(Me.gpbOther, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn1, 0)
        Me.Controls.SetChildIndex(Me.lblKoyouKbn2, 0)
        Me.Controls.SetChildIndex(Me.optKaniYoshikiKbn1, 0)
        Me.Controls.SetChildIndex(Me.optKaniYoshikiKbn2, 0)
        Me.Controls.SetChildIndex(Me.btnImageHyoji, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.cboKoyouKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKintai25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKintai25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShikyu01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyu01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKojo01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojo01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOther01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOther01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOther02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOther02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKintai.ResumeLayout(False)
        Me.gpbShikyu.ResumeLayout(False)
        Me.gpbKojo.ResumeLayout(False)
        CType(Me.cboKojiYobi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKojyoYobi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOther.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

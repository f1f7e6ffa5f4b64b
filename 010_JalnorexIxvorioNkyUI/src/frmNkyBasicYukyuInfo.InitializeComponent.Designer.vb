Partial Public Class frmNkyBasicYukyuInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblYuukyuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbYuukyuInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbYuukyuMinusKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optYuukyuMinusKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuMinusKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuMinusKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKasanNissuDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKasanNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblNen = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKoushinStartYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtFuyoGendoDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.cboKoushinMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKasanNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblMemo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoushinStartYear = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblFuyoGendoDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKoushinMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFuyoGendoNissuKei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFuyoGendoNissuKei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFuyoGendoNissuKeiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuFuyoGendoNissuKei = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblKurikoshiDayDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtKurikoshiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblYuukyuFuyoGendoNissuKei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblKurikoshiDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbYuukyuFurikaeKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.gpbYuukyuFurikaeKb = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optYuukyuFurikaeKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuFurikaeKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuFurikaeTanniKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optYuukyuFurikaeTanniKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFurikaeTanniKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuFurikaeKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.gpbJikan = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.lblJikanYuukyuFuyoNissuDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtJikanYuukyuFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJikanYuukyuFuyoNissu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblJikanYuukyuFuyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.JalnorexGroupBox3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optJikanYuukyuFuyoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optJikanYuukyuFuyoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.lblYuukyuKanzanJikanTime = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKanzanJikan = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKanzanJikan = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor
        Me.gpbKurikoshi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.JalnorexGroupBox2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optKurikoshiDay3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKurikoshiDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optKurikoshiDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        Me.optFuyoKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.optFuyoKbn2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
        Me.btnYuukyuKijunDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor
        Me.lblYuukyuKijunMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.txtYuukyuKijunDay = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.txtYuukyuKijunMonth = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDate1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lblYuukyuKijunDate2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
        Me.lbl60OverWork = New Jalnorex.Ixvorio.Framework.UI.JalnorexLinkLabel
        Me.JalnorexGroupBox4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
        CType(Me.gpbYuukyuInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuInfo.SuspendLayout()
        CType(Me.gpbYuukyuMinusKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuMinusKbn.SuspendLayout()
        CType(Me.txtYuukyuKasanNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoushinStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFuyoGendoDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoushinMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuFuyoGendoNissuKei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKurikoshiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbYuukyuFurikaeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuFurikaeKbn.SuspendLayout()
        CType(Me.gpbYuukyuFurikaeKb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbYuukyuFurikaeKb.SuspendLayout()
        CType(Me.gpbJikan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJikan.SuspendLayout()
        CType(Me.txtJikanYuukyuFuyoNissu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox3.SuspendLayout()
        CType(Me.txtYuukyuKanzanJikan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKurikoshi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKurikoshi.SuspendLayout()
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox2.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.btnYuukyuKijunDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKijunDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYuukyuKijunMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnAffirmation
        '
        Me.btnAffirmation.TabIndex = 18
        '
        'lblYuukyuInfo
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblYuukyuInfo.Appearance = Appearance1
        Me.lblYuukyuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYuukyuInfo.Location = New System.Drawing.Point(8, 16)
        Me.lblYuukyuInfo.Name = "lblYuukyuInfo"
        Me.lblYuukyuInfo.Size = New System.Drawing.Size(72, 24)
        Me.lblYuukyuInfo.TabIndex = 99
        Me.lblYuukyuInfo.Text = "有休情報"
        '
        'gpbYuukyuInfo
        '
        Me.gpbYuukyuInfo.Controls.Add(Me.lblMonth)
        Me.gpbYuukyuInfo.Controls.Add(Me.gpbYuukyuMinusKbn)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblColon7)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblYuukyuMinusKbn)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblYuukyuKasanNissuDay)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblDay)
        Me.gpbYuukyuInfo.Controls.Add(Me.txtYuukyuKasanNissu)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblNen)
        Me.gpbYuukyuInfo.Controls.Add(Me.txtKoushinStartYear)
        Me.gpbYuukyuInfo.Controls.Add(Me.txtFuyoGendoDay)
        Me.gpbYuukyuInfo.Controls.Add(Me.cboKoushinMonth)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblColon5)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblYuukyuKasanNissu)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblMemo)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblColon4)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblKoushinStartYear)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblColon3)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblFuyoGendoDay)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblColon2)
        Me.gpbYuukyuInfo.Controls.Add(Me.lblKoushinMonth)
        Me.gpbYuukyuInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuInfo.HeaderAppearance = Appearance2
        Me.gpbYuukyuInfo.Location = New System.Drawing.Point(32, 64)
        Me.gpbYuukyuInfo.Name = "gpbYuukyuInfo"
        Me.gpbYuukyuInfo.Size = New System.Drawing.Size(416, 224)
        Me.gpbYuukyuInfo.TabIndex = 2
        Me.gpbYuukyuInfo.Text = "有休更新情報（個人）"
        '
        'lblMonth
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMonth.Appearance = Appearance3
        Me.lblMonth.JustifyFull = True
        Me.lblMonth.Location = New System.Drawing.Point(272, 24)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(24, 24)
        Me.lblMonth.TabIndex = 1475
        Me.lblMonth.Text = "月"
        '
        'gpbYuukyuMinusKbn
        '
        Me.gpbYuukyuMinusKbn.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.gpbYuukyuMinusKbn.Controls.Add(Me.optYuukyuMinusKbn1)
        Me.gpbYuukyuMinusKbn.Controls.Add(Me.optYuukyuMinusKbn2)
        Me.gpbYuukyuMinusKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuMinusKbn.HeaderAppearance = Appearance4
        Me.gpbYuukyuMinusKbn.Location = New System.Drawing.Point(184, 128)
        Me.gpbYuukyuMinusKbn.Name = "gpbYuukyuMinusKbn"
        Me.gpbYuukyuMinusKbn.Size = New System.Drawing.Size(192, 56)
        Me.gpbYuukyuMinusKbn.TabIndex = 5
        '
        'optYuukyuMinusKbn1
        '
        Me.optYuukyuMinusKbn1.Checked = True
        Me.optYuukyuMinusKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuMinusKbn1.Location = New System.Drawing.Point(8, 8)
        Me.optYuukyuMinusKbn1.Name = "optYuukyuMinusKbn1"
        Me.optYuukyuMinusKbn1.Size = New System.Drawing.Size(152, 24)
        Me.optYuukyuMinusKbn1.TabIndex = 5
        Me.optYuukyuMinusKbn1.TabStop = True
        Me.optYuukyuMinusKbn1.Text = "マイナス残しない"
        '
        'optYuukyuMinusKbn2
        '
        Me.optYuukyuMinusKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuMinusKbn2.Location = New System.Drawing.Point(8, 32)
        Me.optYuukyuMinusKbn2.Name = "optYuukyuMinusKbn2"
        Me.optYuukyuMinusKbn2.Size = New System.Drawing.Size(152, 24)
        Me.optYuukyuMinusKbn2.TabIndex = 5
        Me.optYuukyuMinusKbn2.Text = "マイナス残する"
        '
        'lblColon7
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance5
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(160, 136)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 1474
        Me.lblColon7.Text = "："
        '
        'lblYuukyuMinusKbn
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblYuukyuMinusKbn.Appearance = Appearance6
        Me.lblYuukyuMinusKbn.JustifyFull = True
        Me.lblYuukyuMinusKbn.Location = New System.Drawing.Point(24, 136)
        Me.lblYuukyuMinusKbn.Name = "lblYuukyuMinusKbn"
        Me.lblYuukyuMinusKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuMinusKbn.TabIndex = 1473
        Me.lblYuukyuMinusKbn.Text = "有休マイナス区分"
        '
        'lblYuukyuKasanNissuDay
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblYuukyuKasanNissuDay.Appearance = Appearance7
        Me.lblYuukyuKasanNissuDay.JustifyFull = True
        Me.lblYuukyuKasanNissuDay.Location = New System.Drawing.Point(256, 192)
        Me.lblYuukyuKasanNissuDay.Name = "lblYuukyuKasanNissuDay"
        Me.lblYuukyuKasanNissuDay.Size = New System.Drawing.Size(24, 24)
        Me.lblYuukyuKasanNissuDay.TabIndex = 1464
        Me.lblYuukyuKasanNissuDay.Text = "日"
        '
        'lblDay
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblDay.Appearance = Appearance8
        Me.lblDay.JustifyFull = True
        Me.lblDay.Location = New System.Drawing.Point(256, 56)
        Me.lblDay.Name = "lblDay"
        Me.lblDay.Size = New System.Drawing.Size(24, 24)
        Me.lblDay.TabIndex = 1463
        Me.lblDay.Text = "日"
        '
        'txtYuukyuKasanNissu
        '
        Me.txtYuukyuKasanNissu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKasanNissu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtYuukyuKasanNissu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKasanNissu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKasanNissu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKasanNissu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuKasanNissu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKasanNissu.Location = New System.Drawing.Point(192, 192)
        Me.txtYuukyuKasanNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYuukyuKasanNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKasanNissu.Name = "txtYuukyuKasanNissu"
        Me.txtYuukyuKasanNissu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtYuukyuKasanNissu.Size = New System.Drawing.Size(56, 24)
        Me.txtYuukyuKasanNissu.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKasanNissu.TabIndex = 6
        Me.txtYuukyuKasanNissu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKasanNissu.Value = Nothing
        '
        'lblNen
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblNen.Appearance = Appearance9
        Me.lblNen.JustifyFull = True
        Me.lblNen.Location = New System.Drawing.Point(256, 88)
        Me.lblNen.Name = "lblNen"
        Me.lblNen.Size = New System.Drawing.Size(24, 24)
        Me.lblNen.TabIndex = 1460
        Me.lblNen.Text = "年"
        '
        'txtKoushinStartYear
        '
        Me.txtKoushinStartYear.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoushinStartYear.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtKoushinStartYear.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKoushinStartYear.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKoushinStartYear.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKoushinStartYear.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKoushinStartYear.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKoushinStartYear.Location = New System.Drawing.Point(192, 88)
        Me.txtKoushinStartYear.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtKoushinStartYear.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoushinStartYear.Name = "txtKoushinStartYear"
        Me.txtKoushinStartYear.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtKoushinStartYear.Size = New System.Drawing.Size(56, 24)
        Me.txtKoushinStartYear.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKoushinStartYear.TabIndex = 4
        Me.txtKoushinStartYear.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKoushinStartYear.Value = Nothing
        '
        'txtFuyoGendoDay
        '
        Me.txtFuyoGendoDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoGendoDay.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtFuyoGendoDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtFuyoGendoDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFuyoGendoDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoGendoDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFuyoGendoDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFuyoGendoDay.Location = New System.Drawing.Point(192, 56)
        Me.txtFuyoGendoDay.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFuyoGendoDay.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFuyoGendoDay.Name = "txtFuyoGendoDay"
        Me.txtFuyoGendoDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtFuyoGendoDay.Size = New System.Drawing.Size(56, 24)
        Me.txtFuyoGendoDay.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtFuyoGendoDay.TabIndex = 3
        Me.txtFuyoGendoDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtFuyoGendoDay.Value = Nothing
        '
        'cboKoushinMonth
        '
        Me.cboKoushinMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoushinMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoushinMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoushinMonth.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, Nothing, Nothing, "", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 1", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 2", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 3", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 4", Nothing, "4", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 5", Nothing, "5", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 6", Nothing, "6", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 7", Nothing, "7", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 8", Nothing, "8", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, " 9", Nothing, "9", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "10", Nothing, "10", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "11", Nothing, "11", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "12", Nothing, "12", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboKoushinMonth.Location = New System.Drawing.Point(192, 24)
        Me.cboKoushinMonth.MaxDropDownItems = 13
        Me.cboKoushinMonth.Name = "cboKoushinMonth"
        Me.cboKoushinMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.cboKoushinMonth.Size = New System.Drawing.Size(56, 24)
        Me.cboKoushinMonth.TabIndex = 2
        Me.cboKoushinMonth.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Center
        Me.cboKoushinMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoushinMonth.Value = ""
        '
        'lblColon5
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance10
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(160, 192)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 1457
        Me.lblColon5.Text = "："
        '
        'lblYuukyuKasanNissu
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblYuukyuKasanNissu.Appearance = Appearance11
        Me.lblYuukyuKasanNissu.JustifyFull = True
        Me.lblYuukyuKasanNissu.Location = New System.Drawing.Point(24, 192)
        Me.lblYuukyuKasanNissu.Name = "lblYuukyuKasanNissu"
        Me.lblYuukyuKasanNissu.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuKasanNissu.TabIndex = 1456
        Me.lblYuukyuKasanNissu.Text = "加算日数"
        '
        'lblMemo
        '
        Me.lblMemo.JustifyFull = True
        Me.lblMemo.Location = New System.Drawing.Point(24, 112)
        Me.lblMemo.Name = "lblMemo"
        Me.lblMemo.Size = New System.Drawing.Size(128, 24)
        Me.lblMemo.TabIndex = 1455
        Me.lblMemo.Text = "（勤続何年目から)"
        '
        'lblColon4
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance12
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(160, 88)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 1454
        Me.lblColon4.Text = "："
        '
        'lblKoushinStartYear
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKoushinStartYear.Appearance = Appearance13
        Me.lblKoushinStartYear.JustifyFull = True
        Me.lblKoushinStartYear.Location = New System.Drawing.Point(24, 88)
        Me.lblKoushinStartYear.Name = "lblKoushinStartYear"
        Me.lblKoushinStartYear.Size = New System.Drawing.Size(128, 24)
        Me.lblKoushinStartYear.TabIndex = 1453
        Me.lblKoushinStartYear.Text = "更新開始年"
        '
        'lblColon3
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance14
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(160, 56)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 1452
        Me.lblColon3.Text = "："
        '
        'lblFuyoGendoDay
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblFuyoGendoDay.Appearance = Appearance15
        Me.lblFuyoGendoDay.JustifyFull = True
        Me.lblFuyoGendoDay.Location = New System.Drawing.Point(24, 56)
        Me.lblFuyoGendoDay.Name = "lblFuyoGendoDay"
        Me.lblFuyoGendoDay.Size = New System.Drawing.Size(128, 24)
        Me.lblFuyoGendoDay.TabIndex = 1451
        Me.lblFuyoGendoDay.Text = "付与限度日数"
        '
        'lblColon2
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance16
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(160, 24)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1449
        Me.lblColon2.Text = "："
        '
        'lblKoushinMonth
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKoushinMonth.Appearance = Appearance17
        Me.lblKoushinMonth.JustifyFull = True
        Me.lblKoushinMonth.Location = New System.Drawing.Point(24, 24)
        Me.lblKoushinMonth.Name = "lblKoushinMonth"
        Me.lblKoushinMonth.Size = New System.Drawing.Size(128, 24)
        Me.lblKoushinMonth.TabIndex = 1448
        Me.lblKoushinMonth.Text = "更新月"
        '
        'lblYuukyuFuyoGendoNissuKei2
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblYuukyuFuyoGendoNissuKei2.Appearance = Appearance18
        Me.lblYuukyuFuyoGendoNissuKei2.JustifyFull = True
        Me.lblYuukyuFuyoGendoNissuKei2.Location = New System.Drawing.Point(24, 184)
        Me.lblYuukyuFuyoGendoNissuKei2.Name = "lblYuukyuFuyoGendoNissuKei2"
        Me.lblYuukyuFuyoGendoNissuKei2.Size = New System.Drawing.Size(312, 24)
        Me.lblYuukyuFuyoGendoNissuKei2.TabIndex = 1471
        Me.lblYuukyuFuyoGendoNissuKei2.Text = "合計限度日数を設定したい場合のみ入力してください。"
        '
        'lblYuukyuFuyoGendoNissuKei1
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblYuukyuFuyoGendoNissuKei1.Appearance = Appearance19
        Me.lblYuukyuFuyoGendoNissuKei1.JustifyFull = True
        Me.lblYuukyuFuyoGendoNissuKei1.Location = New System.Drawing.Point(24, 160)
        Me.lblYuukyuFuyoGendoNissuKei1.Name = "lblYuukyuFuyoGendoNissuKei1"
        Me.lblYuukyuFuyoGendoNissuKei1.Size = New System.Drawing.Size(168, 24)
        Me.lblYuukyuFuyoGendoNissuKei1.TabIndex = 1470
        Me.lblYuukyuFuyoGendoNissuKei1.Text = "（繰越日数＋当期付与日数）"
        '
        'lblColon8
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance20
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(160, 136)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 1469
        Me.lblColon8.Text = "："
        '
        'lblYuukyuFuyoGendoNissuKeiDay
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblYuukyuFuyoGendoNissuKeiDay.Appearance = Appearance21
        Me.lblYuukyuFuyoGendoNissuKeiDay.JustifyFull = True
        Me.lblYuukyuFuyoGendoNissuKeiDay.Location = New System.Drawing.Point(256, 136)
        Me.lblYuukyuFuyoGendoNissuKeiDay.Name = "lblYuukyuFuyoGendoNissuKeiDay"
        Me.lblYuukyuFuyoGendoNissuKeiDay.Size = New System.Drawing.Size(24, 24)
        Me.lblYuukyuFuyoGendoNissuKeiDay.TabIndex = 1468
        Me.lblYuukyuFuyoGendoNissuKeiDay.Text = "日"
        '
        'txtYuukyuFuyoGendoNissuKei
        '
        Me.txtYuukyuFuyoGendoNissuKei.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuFuyoGendoNissuKei.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtYuukyuFuyoGendoNissuKei.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuFuyoGendoNissuKei.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuFuyoGendoNissuKei.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuFuyoGendoNissuKei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuFuyoGendoNissuKei.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuFuyoGendoNissuKei.Location = New System.Drawing.Point(192, 136)
        Me.txtYuukyuFuyoGendoNissuKei.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYuukyuFuyoGendoNissuKei.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuFuyoGendoNissuKei.Name = "txtYuukyuFuyoGendoNissuKei"
        Me.txtYuukyuFuyoGendoNissuKei.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtYuukyuFuyoGendoNissuKei.Size = New System.Drawing.Size(56, 24)
        Me.txtYuukyuFuyoGendoNissuKei.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuFuyoGendoNissuKei.TabIndex = 9
        Me.txtYuukyuFuyoGendoNissuKei.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuFuyoGendoNissuKei.Value = Nothing
        '
        'lblKurikoshiDayDay
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKurikoshiDayDay.Appearance = Appearance22
        Me.lblKurikoshiDayDay.JustifyFull = True
        Me.lblKurikoshiDayDay.Location = New System.Drawing.Point(352, 112)
        Me.lblKurikoshiDayDay.Name = "lblKurikoshiDayDay"
        Me.lblKurikoshiDayDay.Size = New System.Drawing.Size(24, 24)
        Me.lblKurikoshiDayDay.TabIndex = 1466
        Me.lblKurikoshiDayDay.Text = "日"
        '
        'txtKurikoshiDay
        '
        Me.txtKurikoshiDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKurikoshiDay.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtKurikoshiDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtKurikoshiDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKurikoshiDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKurikoshiDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKurikoshiDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtKurikoshiDay.Location = New System.Drawing.Point(288, 112)
        Me.txtKurikoshiDay.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtKurikoshiDay.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKurikoshiDay.Name = "txtKurikoshiDay"
        Me.txtKurikoshiDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtKurikoshiDay.Size = New System.Drawing.Size(56, 24)
        Me.txtKurikoshiDay.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtKurikoshiDay.TabIndex = 8
        Me.txtKurikoshiDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtKurikoshiDay.Value = Nothing
        '
        'lblYuukyuFuyoGendoNissuKei
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblYuukyuFuyoGendoNissuKei.Appearance = Appearance23
        Me.lblYuukyuFuyoGendoNissuKei.JustifyFull = True
        Me.lblYuukyuFuyoGendoNissuKei.Location = New System.Drawing.Point(24, 136)
        Me.lblYuukyuFuyoGendoNissuKei.Name = "lblYuukyuFuyoGendoNissuKei"
        Me.lblYuukyuFuyoGendoNissuKei.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuFuyoGendoNissuKei.TabIndex = 1461
        Me.lblYuukyuFuyoGendoNissuKei.Text = "合計限度日数"
        '
        'lblColon6
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance24
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(160, 24)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 1459
        Me.lblColon6.Text = "："
        '
        'lblKurikoshiDay
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblKurikoshiDay.Appearance = Appearance25
        Me.lblKurikoshiDay.JustifyFull = True
        Me.lblKurikoshiDay.Location = New System.Drawing.Point(24, 24)
        Me.lblKurikoshiDay.Name = "lblKurikoshiDay"
        Me.lblKurikoshiDay.Size = New System.Drawing.Size(128, 24)
        Me.lblKurikoshiDay.TabIndex = 1458
        Me.lblKurikoshiDay.Text = "繰越日数"
        '
        'lblColon1
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance26
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(176, 40)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1447
        Me.lblColon1.Text = "："
        '
        'lblFuyoKbn
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblFuyoKbn.Appearance = Appearance27
        Me.lblFuyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFuyoKbn.JustifyFull = True
        Me.lblFuyoKbn.Location = New System.Drawing.Point(32, 40)
        Me.lblFuyoKbn.Name = "lblFuyoKbn"
        Me.lblFuyoKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblFuyoKbn.TabIndex = 0
        Me.lblFuyoKbn.Text = "付与区分"
        '
        'gpbYuukyuFurikaeKbn
        '
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.gpbYuukyuFurikaeKb)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.optYuukyuFurikaeTanniKbn2)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.optYuukyuFurikaeTanniKbn1)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.lblColon10)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.lblYuukyuFurikaeTanniKbn)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.lblColon9)
        Me.gpbYuukyuFurikaeKbn.Controls.Add(Me.lblYuukyuFurikaeKbn)
        Me.gpbYuukyuFurikaeKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance28.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuFurikaeKbn.HeaderAppearance = Appearance28
        Me.gpbYuukyuFurikaeKbn.Location = New System.Drawing.Point(456, 64)
        Me.gpbYuukyuFurikaeKbn.Name = "gpbYuukyuFurikaeKbn"
        Me.gpbYuukyuFurikaeKbn.Size = New System.Drawing.Size(384, 104)
        Me.gpbYuukyuFurikaeKbn.TabIndex = 5
        Me.gpbYuukyuFurikaeKbn.Text = "６０時間超残業の有休振替情報"
        '
        'gpbYuukyuFurikaeKb
        '
        Me.gpbYuukyuFurikaeKb.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.gpbYuukyuFurikaeKb.Controls.Add(Me.optYuukyuFurikaeKbn2)
        Me.gpbYuukyuFurikaeKb.Controls.Add(Me.optYuukyuFurikaeKbn1)
        Me.gpbYuukyuFurikaeKb.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance29.ForeColor = System.Drawing.Color.Blue
        Me.gpbYuukyuFurikaeKb.HeaderAppearance = Appearance29
        Me.gpbYuukyuFurikaeKb.Location = New System.Drawing.Point(192, 32)
        Me.gpbYuukyuFurikaeKb.Name = "gpbYuukyuFurikaeKb"
        Me.gpbYuukyuFurikaeKb.Size = New System.Drawing.Size(184, 24)
        Me.gpbYuukyuFurikaeKb.TabIndex = 1
        '
        'optYuukyuFurikaeKbn2
        '
        Me.optYuukyuFurikaeKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeKbn2.Location = New System.Drawing.Point(96, 0)
        Me.optYuukyuFurikaeKbn2.Name = "optYuukyuFurikaeKbn2"
        Me.optYuukyuFurikaeKbn2.Size = New System.Drawing.Size(88, 24)
        Me.optYuukyuFurikaeKbn2.TabIndex = 11
        Me.optYuukyuFurikaeKbn2.Text = "振替なし"
        '
        'optYuukyuFurikaeKbn1
        '
        Me.optYuukyuFurikaeKbn1.Checked = True
        Me.optYuukyuFurikaeKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optYuukyuFurikaeKbn1.Name = "optYuukyuFurikaeKbn1"
        Me.optYuukyuFurikaeKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optYuukyuFurikaeKbn1.TabIndex = 11
        Me.optYuukyuFurikaeKbn1.TabStop = True
        Me.optYuukyuFurikaeKbn1.Text = "振替あり"
        '
        'optYuukyuFurikaeTanniKbn2
        '
        Me.optYuukyuFurikaeTanniKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeTanniKbn2.Location = New System.Drawing.Point(288, 64)
        Me.optYuukyuFurikaeTanniKbn2.Name = "optYuukyuFurikaeTanniKbn2"
        Me.optYuukyuFurikaeTanniKbn2.Size = New System.Drawing.Size(88, 24)
        Me.optYuukyuFurikaeTanniKbn2.TabIndex = 12
        Me.optYuukyuFurikaeTanniKbn2.Text = "日単位"
        '
        'optYuukyuFurikaeTanniKbn1
        '
        Me.optYuukyuFurikaeTanniKbn1.Checked = True
        Me.optYuukyuFurikaeTanniKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optYuukyuFurikaeTanniKbn1.Location = New System.Drawing.Point(192, 64)
        Me.optYuukyuFurikaeTanniKbn1.Name = "optYuukyuFurikaeTanniKbn1"
        Me.optYuukyuFurikaeTanniKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optYuukyuFurikaeTanniKbn1.TabIndex = 12
        Me.optYuukyuFurikaeTanniKbn1.TabStop = True
        Me.optYuukyuFurikaeTanniKbn1.Text = "時間単位"
        '
        'lblColon10
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance30
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(160, 64)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 1452
        Me.lblColon10.Text = "："
        '
        'lblYuukyuFurikaeTanniKbn
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblYuukyuFurikaeTanniKbn.Appearance = Appearance31
        Me.lblYuukyuFurikaeTanniKbn.JustifyFull = True
        Me.lblYuukyuFurikaeTanniKbn.Location = New System.Drawing.Point(24, 64)
        Me.lblYuukyuFurikaeTanniKbn.Name = "lblYuukyuFurikaeTanniKbn"
        Me.lblYuukyuFurikaeTanniKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuFurikaeTanniKbn.TabIndex = 1451
        Me.lblYuukyuFurikaeTanniKbn.Text = "振替単位"
        '
        'lblColon9
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance32
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(160, 32)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 1449
        Me.lblColon9.Text = "："
        '
        'lblYuukyuFurikaeKbn
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblYuukyuFurikaeKbn.Appearance = Appearance33
        Me.lblYuukyuFurikaeKbn.JustifyFull = True
        Me.lblYuukyuFurikaeKbn.Location = New System.Drawing.Point(24, 32)
        Me.lblYuukyuFurikaeKbn.Name = "lblYuukyuFurikaeKbn"
        Me.lblYuukyuFurikaeKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuFurikaeKbn.TabIndex = 1448
        Me.lblYuukyuFurikaeKbn.Text = "付与区分"
        '
        'gpbJikan
        '
        Me.gpbJikan.Controls.Add(Me.lblJikanYuukyuFuyoNissuDay)
        Me.gpbJikan.Controls.Add(Me.txtJikanYuukyuFuyoNissu)
        Me.gpbJikan.Controls.Add(Me.lblColon12)
        Me.gpbJikan.Controls.Add(Me.lblJikanYuukyuFuyoNissu)
        Me.gpbJikan.Controls.Add(Me.lblColon11)
        Me.gpbJikan.Controls.Add(Me.lblJikanYuukyuFuyoKbn)
        Me.gpbJikan.Controls.Add(Me.JalnorexGroupBox3)
        Me.gpbJikan.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance34.ForeColor = System.Drawing.Color.Blue
        Me.gpbJikan.HeaderAppearance = Appearance34
        Me.gpbJikan.Location = New System.Drawing.Point(456, 184)
        Me.gpbJikan.Name = "gpbJikan"
        Me.gpbJikan.Size = New System.Drawing.Size(384, 104)
        Me.gpbJikan.TabIndex = 6
        Me.gpbJikan.Text = "時間単位有休情報"
        '
        'lblJikanYuukyuFuyoNissuDay
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblJikanYuukyuFuyoNissuDay.Appearance = Appearance35
        Me.lblJikanYuukyuFuyoNissuDay.JustifyFull = True
        Me.lblJikanYuukyuFuyoNissuDay.Location = New System.Drawing.Point(256, 64)
        Me.lblJikanYuukyuFuyoNissuDay.Name = "lblJikanYuukyuFuyoNissuDay"
        Me.lblJikanYuukyuFuyoNissuDay.Size = New System.Drawing.Size(24, 24)
        Me.lblJikanYuukyuFuyoNissuDay.TabIndex = 1477
        Me.lblJikanYuukyuFuyoNissuDay.Text = "日"
        '
        'txtJikanYuukyuFuyoNissu
        '
        Me.txtJikanYuukyuFuyoNissu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtJikanYuukyuFuyoNissu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtJikanYuukyuFuyoNissu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtJikanYuukyuFuyoNissu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtJikanYuukyuFuyoNissu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtJikanYuukyuFuyoNissu.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtJikanYuukyuFuyoNissu.Location = New System.Drawing.Point(192, 64)
        Me.txtJikanYuukyuFuyoNissu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJikanYuukyuFuyoNissu.Name = "txtJikanYuukyuFuyoNissu"
        Me.txtJikanYuukyuFuyoNissu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtJikanYuukyuFuyoNissu.Size = New System.Drawing.Size(56, 24)
        Me.txtJikanYuukyuFuyoNissu.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtJikanYuukyuFuyoNissu.TabIndex = 14
        Me.txtJikanYuukyuFuyoNissu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtJikanYuukyuFuyoNissu.Value = Nothing
        '
        'lblColon12
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance36
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(160, 64)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 1452
        Me.lblColon12.Text = "："
        '
        'lblJikanYuukyuFuyoNissu
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblJikanYuukyuFuyoNissu.Appearance = Appearance37
        Me.lblJikanYuukyuFuyoNissu.JustifyFull = True
        Me.lblJikanYuukyuFuyoNissu.Location = New System.Drawing.Point(24, 64)
        Me.lblJikanYuukyuFuyoNissu.Name = "lblJikanYuukyuFuyoNissu"
        Me.lblJikanYuukyuFuyoNissu.Size = New System.Drawing.Size(128, 24)
        Me.lblJikanYuukyuFuyoNissu.TabIndex = 1451
        Me.lblJikanYuukyuFuyoNissu.Text = "付与日数"
        '
        'lblColon11
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance38
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(160, 32)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 1449
        Me.lblColon11.Text = "："
        '
        'lblJikanYuukyuFuyoKbn
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblJikanYuukyuFuyoKbn.Appearance = Appearance39
        Me.lblJikanYuukyuFuyoKbn.JustifyFull = True
        Me.lblJikanYuukyuFuyoKbn.Location = New System.Drawing.Point(24, 32)
        Me.lblJikanYuukyuFuyoKbn.Name = "lblJikanYuukyuFuyoKbn"
        Me.lblJikanYuukyuFuyoKbn.Size = New System.Drawing.Size(128, 24)
        Me.lblJikanYuukyuFuyoKbn.TabIndex = 1448
        Me.lblJikanYuukyuFuyoKbn.Text = "付与区分"
        '
        'JalnorexGroupBox3
        '
        Me.JalnorexGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.JalnorexGroupBox3.Controls.Add(Me.optJikanYuukyuFuyoKbn2)
        Me.JalnorexGroupBox3.Controls.Add(Me.optJikanYuukyuFuyoKbn1)
        Appearance40.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox3.HeaderAppearance = Appearance40
        Me.JalnorexGroupBox3.Location = New System.Drawing.Point(184, 32)
        Me.JalnorexGroupBox3.Name = "JalnorexGroupBox3"
        Me.JalnorexGroupBox3.Size = New System.Drawing.Size(192, 24)
        Me.JalnorexGroupBox3.TabIndex = 12
        '
        'optJikanYuukyuFuyoKbn2
        '
        Me.optJikanYuukyuFuyoKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanYuukyuFuyoKbn2.Location = New System.Drawing.Point(104, 0)
        Me.optJikanYuukyuFuyoKbn2.Name = "optJikanYuukyuFuyoKbn2"
        Me.optJikanYuukyuFuyoKbn2.Size = New System.Drawing.Size(88, 24)
        Me.optJikanYuukyuFuyoKbn2.TabIndex = 13
        Me.optJikanYuukyuFuyoKbn2.Text = "有休なし"
        '
        'optJikanYuukyuFuyoKbn1
        '
        Me.optJikanYuukyuFuyoKbn1.Checked = True
        Me.optJikanYuukyuFuyoKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optJikanYuukyuFuyoKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optJikanYuukyuFuyoKbn1.Name = "optJikanYuukyuFuyoKbn1"
        Me.optJikanYuukyuFuyoKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optJikanYuukyuFuyoKbn1.TabIndex = 13
        Me.optJikanYuukyuFuyoKbn1.TabStop = True
        Me.optJikanYuukyuFuyoKbn1.Text = "有休あり"
        '
        'lblYuukyuKanzanJikanTime
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblYuukyuKanzanJikanTime.Appearance = Appearance41
        Me.lblYuukyuKanzanJikanTime.JustifyFull = True
        Me.lblYuukyuKanzanJikanTime.Location = New System.Drawing.Point(712, 296)
        Me.lblYuukyuKanzanJikanTime.Name = "lblYuukyuKanzanJikanTime"
        Me.lblYuukyuKanzanJikanTime.Size = New System.Drawing.Size(32, 24)
        Me.lblYuukyuKanzanJikanTime.TabIndex = 1481
        Me.lblYuukyuKanzanJikanTime.Text = "時間"
        '
        'lblColon13
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance42
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(616, 296)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 1479
        Me.lblColon13.Text = "："
        '
        'lblYuukyuKanzanJikan
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblYuukyuKanzanJikan.Appearance = Appearance43
        Me.lblYuukyuKanzanJikan.JustifyFull = True
        Me.lblYuukyuKanzanJikan.Location = New System.Drawing.Point(480, 296)
        Me.lblYuukyuKanzanJikan.Name = "lblYuukyuKanzanJikan"
        Me.lblYuukyuKanzanJikan.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuKanzanJikan.TabIndex = 1478
        Me.lblYuukyuKanzanJikan.Text = "１日の換算時間"
        '
        'txtYuukyuKanzanJikan
        '
        Me.txtYuukyuKanzanJikan.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.txtYuukyuKanzanJikan.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKanzanJikan.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtYuukyuKanzanJikan.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKanzanJikan.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKanzanJikan.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKanzanJikan.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtYuukyuKanzanJikan.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYuukyuKanzanJikan.Location = New System.Drawing.Point(648, 296)
        Me.txtYuukyuKanzanJikan.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYuukyuKanzanJikan.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKanzanJikan.Name = "txtYuukyuKanzanJikan"
        Me.txtYuukyuKanzanJikan.ReadOnly = True
        Me.txtYuukyuKanzanJikan.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtYuukyuKanzanJikan.Size = New System.Drawing.Size(56, 24)
        Me.txtYuukyuKanzanJikan.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKanzanJikan.TabIndex = 15
        Me.txtYuukyuKanzanJikan.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKanzanJikan.Value = Nothing
        '
        'gpbKurikoshi
        '
        Me.gpbKurikoshi.Controls.Add(Me.lblYuukyuFuyoGendoNissuKeiDay)
        Me.gpbKurikoshi.Controls.Add(Me.txtYuukyuFuyoGendoNissuKei)
        Me.gpbKurikoshi.Controls.Add(Me.lblKurikoshiDayDay)
        Me.gpbKurikoshi.Controls.Add(Me.txtKurikoshiDay)
        Me.gpbKurikoshi.Controls.Add(Me.lblYuukyuFuyoGendoNissuKei2)
        Me.gpbKurikoshi.Controls.Add(Me.lblColon6)
        Me.gpbKurikoshi.Controls.Add(Me.lblKurikoshiDay)
        Me.gpbKurikoshi.Controls.Add(Me.lblYuukyuFuyoGendoNissuKei1)
        Me.gpbKurikoshi.Controls.Add(Me.lblYuukyuFuyoGendoNissuKei)
        Me.gpbKurikoshi.Controls.Add(Me.lblColon8)
        Me.gpbKurikoshi.Controls.Add(Me.JalnorexGroupBox2)
        Me.gpbKurikoshi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance44.ForeColor = System.Drawing.Color.Blue
        Me.gpbKurikoshi.HeaderAppearance = Appearance44
        Me.gpbKurikoshi.Location = New System.Drawing.Point(32, 296)
        Me.gpbKurikoshi.Name = "gpbKurikoshi"
        Me.gpbKurikoshi.Size = New System.Drawing.Size(416, 216)
        Me.gpbKurikoshi.TabIndex = 3
        Me.gpbKurikoshi.Text = "有休更新情報"
        '
        'JalnorexGroupBox2
        '
        Me.JalnorexGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.JalnorexGroupBox2.Controls.Add(Me.optKurikoshiDay3)
        Me.JalnorexGroupBox2.Controls.Add(Me.optKurikoshiDay2)
        Me.JalnorexGroupBox2.Controls.Add(Me.optKurikoshiDay1)
        Appearance45.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox2.HeaderAppearance = Appearance45
        Me.JalnorexGroupBox2.Location = New System.Drawing.Point(192, 16)
        Me.JalnorexGroupBox2.Name = "JalnorexGroupBox2"
        Me.JalnorexGroupBox2.Size = New System.Drawing.Size(208, 96)
        Me.JalnorexGroupBox2.TabIndex = 7
        '
        'optKurikoshiDay3
        '
        Me.optKurikoshiDay3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKurikoshiDay3.Location = New System.Drawing.Point(0, 72)
        Me.optKurikoshiDay3.Name = "optKurikoshiDay3"
        Me.optKurikoshiDay3.Size = New System.Drawing.Size(216, 24)
        Me.optKurikoshiDay3.TabIndex = 7
        Me.optKurikoshiDay3.Text = "繰越日数を指定する"
        '
        'optKurikoshiDay2
        '
        Me.optKurikoshiDay2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKurikoshiDay2.Location = New System.Drawing.Point(0, 40)
        Me.optKurikoshiDay2.Name = "optKurikoshiDay2"
        Me.optKurikoshiDay2.Size = New System.Drawing.Size(216, 24)
        Me.optKurikoshiDay2.TabIndex = 7
        Me.optKurikoshiDay2.Text = "残日数すべてを繰り越す"
        '
        'optKurikoshiDay1
        '
        Me.optKurikoshiDay1.Checked = True
        Me.optKurikoshiDay1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKurikoshiDay1.Location = New System.Drawing.Point(0, 8)
        Me.optKurikoshiDay1.Name = "optKurikoshiDay1"
        Me.optKurikoshiDay1.Size = New System.Drawing.Size(216, 24)
        Me.optKurikoshiDay1.TabIndex = 7
        Me.optKurikoshiDay1.TabStop = True
        Me.optKurikoshiDay1.Text = "前回付与日数を限度にする"
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.JalnorexGroupBox1.Controls.Add(Me.optFuyoKbn1)
        Me.JalnorexGroupBox1.Controls.Add(Me.optFuyoKbn2)
        Appearance46.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance46
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(200, 40)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(224, 24)
        Me.JalnorexGroupBox1.TabIndex = 1
        '
        'optFuyoKbn1
        '
        Me.optFuyoKbn1.Checked = True
        Me.optFuyoKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFuyoKbn1.Location = New System.Drawing.Point(0, 0)
        Me.optFuyoKbn1.Name = "optFuyoKbn1"
        Me.optFuyoKbn1.Size = New System.Drawing.Size(88, 24)
        Me.optFuyoKbn1.TabIndex = 3
        Me.optFuyoKbn1.TabStop = True
        Me.optFuyoKbn1.Text = "有休あり"
        '
        'optFuyoKbn2
        '
        Me.optFuyoKbn2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optFuyoKbn2.Location = New System.Drawing.Point(96, 0)
        Me.optFuyoKbn2.Name = "optFuyoKbn2"
        Me.optFuyoKbn2.Size = New System.Drawing.Size(96, 24)
        Me.optFuyoKbn2.TabIndex = 2
        Me.optFuyoKbn2.Text = "有休なし"
        '
        'btnYuukyuKijunDate
        '
        Me.btnYuukyuKijunDate.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.btnYuukyuKijunDate.DisplayFormat = New GrapeCity.Win.Input.DateDisplayFormat("ggg e年M月d日", "", "")
        Me.btnYuukyuKijunDate.DropDownCalendar.HeaderFormat = "ggg e年 M月"
        Me.btnYuukyuKijunDate.DropDownCalendar.Size = New System.Drawing.Size(158, 165)
        Me.btnYuukyuKijunDate.DropDownCalendar.UseHeaderFormat = True
        Me.btnYuukyuKijunDate.Format = New GrapeCity.Win.Input.DateFormat("g. ee年MM月dd日", "", "")
        Me.btnYuukyuKijunDate.Location = New System.Drawing.Point(747, 336)
        Me.btnYuukyuKijunDate.Name = "btnYuukyuKijunDate"
        Me.btnYuukyuKijunDate.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.btnYuukyuKijunDate.Size = New System.Drawing.Size(19, 20)
        Me.btnYuukyuKijunDate.TabIndex = 1484
        Me.btnYuukyuKijunDate.TabStop = False
        Me.btnYuukyuKijunDate.Value = Nothing
        '
        'lblYuukyuKijunMonth
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunMonth.Appearance = Appearance47
        Me.lblYuukyuKijunMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunMonth.JustifyFull = True
        Me.lblYuukyuKijunMonth.Location = New System.Drawing.Point(679, 336)
        Me.lblYuukyuKijunMonth.Name = "lblYuukyuKijunMonth"
        Me.lblYuukyuKijunMonth.Size = New System.Drawing.Size(16, 20)
        Me.lblYuukyuKijunMonth.TabIndex = 1486
        Me.lblYuukyuKijunMonth.Text = "月"
        '
        'lblYuukyuKijunDay
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDay.Appearance = Appearance48
        Me.lblYuukyuKijunDay.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYuukyuKijunDay.JustifyFull = True
        Me.lblYuukyuKijunDay.Location = New System.Drawing.Point(727, 336)
        Me.lblYuukyuKijunDay.Name = "lblYuukyuKijunDay"
        Me.lblYuukyuKijunDay.Size = New System.Drawing.Size(16, 20)
        Me.lblYuukyuKijunDay.TabIndex = 1485
        Me.lblYuukyuKijunDay.Text = "日"
        '
        'txtYuukyuKijunDay
        '
        Me.txtYuukyuKijunDay.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunDay.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtYuukyuKijunDay.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKijunDay.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtYuukyuKijunDay.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYuukyuKijunDay.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunDay.Location = New System.Drawing.Point(695, 336)
        Me.txtYuukyuKijunDay.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
        Me.txtYuukyuKijunDay.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunDay.Name = "txtYuukyuKijunDay"
        Me.txtYuukyuKijunDay.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtYuukyuKijunDay.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunDay.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunDay.TabIndex = 17
        Me.txtYuukyuKijunDay.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunDay.Value = Nothing
        '
        'txtYuukyuKijunMonth
        '
        Me.txtYuukyuKijunMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunMonth.ClearAction = GrapeCity.Win.Input.ClearAction.ClearAll
        Me.txtYuukyuKijunMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtYuukyuKijunMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtYuukyuKijunMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYuukyuKijunMonth.Format = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "0", "")
        Me.txtYuukyuKijunMonth.Location = New System.Drawing.Point(648, 336)
        Me.txtYuukyuKijunMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtYuukyuKijunMonth.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYuukyuKijunMonth.Name = "txtYuukyuKijunMonth"
        Me.txtYuukyuKijunMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextItem, GrapeCity.Win.Input.KeyActions.PreviousItem})
        Me.txtYuukyuKijunMonth.Size = New System.Drawing.Size(32, 20)
        Me.txtYuukyuKijunMonth.Spin = New GrapeCity.Win.Input.Spin(GrapeCity.Win.Input.Tab.None, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.System)
        Me.txtYuukyuKijunMonth.TabIndex = 16
        Me.txtYuukyuKijunMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtYuukyuKijunMonth.Value = Nothing
        '
        'lblColon14
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = Appearance49
        Me.lblColon14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon14.JustifyFull = True
        Me.lblColon14.Location = New System.Drawing.Point(616, 337)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(16, 24)
        Me.lblColon14.TabIndex = 1488
        Me.lblColon14.Text = "："
        '
        'lblYuukyuKijunDate1
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate1.Appearance = Appearance50
        Me.lblYuukyuKijunDate1.JustifyFull = True
        Me.lblYuukyuKijunDate1.Location = New System.Drawing.Point(480, 337)
        Me.lblYuukyuKijunDate1.Name = "lblYuukyuKijunDate1"
        Me.lblYuukyuKijunDate1.Size = New System.Drawing.Size(128, 24)
        Me.lblYuukyuKijunDate1.TabIndex = 1487
        Me.lblYuukyuKijunDate1.Text = "基　準　日"
        '
        'lblYuukyuKijunDate2
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblYuukyuKijunDate2.Appearance = Appearance51
        Me.lblYuukyuKijunDate2.JustifyFull = True
        Me.lblYuukyuKijunDate2.Location = New System.Drawing.Point(537, 362)
        Me.lblYuukyuKijunDate2.Name = "lblYuukyuKijunDate2"
        Me.lblYuukyuKijunDate2.Size = New System.Drawing.Size(261, 24)
        Me.lblYuukyuKijunDate2.TabIndex = 1489
        Me.lblYuukyuKijunDate2.Text = "（全社で統一した起算日がある場合）"
        '
        'lbl60OverWork
        '
        Me.lbl60OverWork.AutoSize = True
        Me.lbl60OverWork.Location = New System.Drawing.Point(25, 7)
        Me.lbl60OverWork.Name = "lbl60OverWork"
        Me.lbl60OverWork.Size = New System.Drawing.Size(153, 12)
        Me.lbl60OverWork.TabIndex = 10
        Me.lbl60OverWork.TabStop = True
        Me.lbl60OverWork.Text = "60超残業項目を使用する場合"
        '
        'JalnorexGroupBox4
        '
        Me.JalnorexGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.JalnorexGroupBox4.Controls.Add(Me.lbl60OverWork)
        Appearance52.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox4.HeaderAppearance = Appearance52
        Me.JalnorexGroupBox4.Location = New System.Drawing.Point(648, 40)
        Me.JalnorexGroupBox4.Name = "JalnorexGroupBox4"
        Me.JalnorexGroupBox4.Size = New System.Drawing.Size(190, 24)
        Me.JalnorexGroupBox4.TabIndex = 4
        '
        'frmNkyBasicYukyuInfo
        '
        Me.Controls.Add(Me.JalnorexGroupBox4)
        Me.Controls.Add(Me.lblYuukyuKijunDate2)
        Me.Controls.Add(Me.txtYuukyuKijunMonth)
        Me.Controls.Add(Me.lblColon14)
        Me.Controls.Add(Me.lblYuukyuKijunDate1)
        Me.Controls.Add(Me.btnYuukyuKijunDate)
        Me.Controls.Add(Me.lblYuukyuKijunMonth)
        Me.Controls.Add(Me.lblYuukyuKijunDay)
        Me.Controls.Add(Me.txtYuukyuKijunDay)
        Me.Controls.Add(Me.JalnorexGroupBox1)
        Me.Controls.Add(Me.gpbKurikoshi)
        Me.Controls.Add(Me.txtYuukyuKanzanJikan)
        Me.Controls.Add(Me.gpbJikan)
        Me.Controls.Add(Me.gpbYuukyuFurikaeKbn)
        Me.Controls.Add(Me.gpbYuukyuInfo)
        Me.Controls.Add(Me.lblYuukyuInfo)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblFuyoKbn)
        Me.Controls.Add(Me.lblYuukyuKanzanJikanTime)
        Me.Controls.Add(Me.lblColon13)
        Me.Controls.Add(Me.lblYuukyuKanzanJikan)
        Me.Name = "frmNkyBasicYukyuInfo"
        Me.Controls.SetChildIndex(Me.lblYuukyuKanzanJikan, 0)
        Me.Controls.SetChildIndex(Me.lblColon13, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKanzanJikanTime, 0)
        Me.Controls.SetChildIndex(Me.lblFuyoKbn, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbYuukyuInfo, 0)
        Me.Controls.SetChildIndex(Me.gpbYuukyuFurikaeKbn, 0)
        Me.Controls.SetChildIndex(Me.gpbJikan, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKanzanJikan, 0)
        Me.Controls.SetChildIndex(Me.gpbKurikoshi, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunDay, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDay, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunMonth, 0)
        Me.Controls.SetChildIndex(Me.btnYuukyuKijunDate, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate1, 0)
        Me.Controls.SetChildIndex(Me.lblColon14, 0)
        Me.Controls.SetChildIndex(Me.txtYuukyuKijunMonth, 0)
        Me.Controls.SetChildIndex(Me.lblYuukyuKijunDate2, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox4, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        CType(Me.gpbYuukyuInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuInfo.ResumeLayout(False)
        CType(Me.gpbYuukyuMinusKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuMinusKbn.ResumeLayout(False)
        CType(Me.txtYuukyuKasanNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoushinStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuyoGendoDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoushinMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuFuyoGendoNissuKei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKurikoshiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbYuukyuFurikaeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuFurikaeKbn.ResumeLayout(False)
        CType(Me.gpbYuukyuFurikaeKb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbYuukyuFurikaeKb.ResumeLayout(False)
        CType(Me.gpbJikan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJikan.ResumeLayout(False)
        CType(Me.txtJikanYuukyuFuyoNissu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox3.ResumeLayout(False)
        CType(Me.txtYuukyuKanzanJikan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKurikoshi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKurikoshi.ResumeLayout(False)
        CType(Me.JalnorexGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox2.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.btnYuukyuKijunDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKijunDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYuukyuKijunMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox4.ResumeLayout(False)
        Me.JalnorexGroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class

Option Strict Off
Partial Class frmNkyShoyoMeisaiOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents JalnorexLabel17 As Ixvorio.Framework.UI.JalnorexLabel

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShoyoMeisaiOutput))
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gpbSikyuBi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboSikyuKai = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKobetuSikyubiTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.JalnorexLabel17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtKobetuSikyubiFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKobetuSikyubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuKeisiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKeisho = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakushokuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaNameHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakushokuNameHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKeishoHyoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyukai = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyukaiOutput2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyukaiOutput1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyukaiOutput3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaishaNameHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKinsyuhyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblTypeBComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKinsyuhyoHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblRuikeigakuHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyoKb = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKoyoKb = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblRuikeigaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblInsatuSyuruiHoji = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblInsatuSyurui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlCloudKyuyoHeader = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.gpbCloudKaishaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblCloudShainsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudShainsuTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaNameTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.picCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuBi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuBi.SuspendLayout()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.txtComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyoKb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCloudKyuyoHeader.SuspendLayout()
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCloudKaishaInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Visible = True
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(5, 144)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(520, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(520, 144)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.Size = New System.Drawing.Size(480, 32)
        '
        'uclFunction
        '
        Me.uclFunction.F6KeyText = "出力様式"
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbSikyuBi
        '
        Me.gpbSikyuBi.Controls.Add(Me.cboSikyuKai)
        Me.gpbSikyuBi.Controls.Add(Me.txtKobetuSikyubiTo)
        Me.gpbSikyuBi.Controls.Add(Me.JalnorexLabel17)
        Me.gpbSikyuBi.Controls.Add(Me.txtKobetuSikyubiFrom)
        Me.gpbSikyuBi.Controls.Add(Me.lblSikyukai)
        Me.gpbSikyuBi.Controls.Add(Me.lblKobetuSikyubi)
        Me.gpbSikyuBi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuBi.HeaderAppearance = Appearance1
        Me.gpbSikyuBi.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuBi.Name = "gpbSikyuBi"
        Me.gpbSikyuBi.Size = New System.Drawing.Size(480, 104)
        Me.gpbSikyuBi.TabIndex = 14
        Me.gpbSikyuBi.Text = "支給回"
        '
        'cboSikyuKai
        '
        Me.cboSikyuKai.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboSikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuKai.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuKai.MaxDropDownItems = 12
        Me.cboSikyuKai.Name = "cboSikyuKai"
        Me.cboSikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSikyuKai.Size = New System.Drawing.Size(200, 24)
        Me.cboSikyuKai.TabIndex = 1
        Me.cboSikyuKai.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuKai.Value = ""
        '
        'txtKobetuSikyubiTo
        '
        Me.txtKobetuSikyubiTo.Day = 0
        Me.txtKobetuSikyubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Era = ""
        Me.txtKobetuSikyubiTo.EraNumber = 0
        Me.txtKobetuSikyubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtKobetuSikyubiTo.Month = 0
        Me.txtKobetuSikyubiTo.Name = "txtKobetuSikyubiTo"
        Me.txtKobetuSikyubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiTo.TabIndex = 3
        Me.txtKobetuSikyubiTo.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiTo.Year = 0
        '
        'JalnorexLabel17
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.JalnorexLabel17.Appearance = Appearance2
        Me.JalnorexLabel17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel17.Location = New System.Drawing.Point(267, 69)
        Me.JalnorexLabel17.Name = "JalnorexLabel17"
        Me.JalnorexLabel17.Size = New System.Drawing.Size(20, 16)
        Me.JalnorexLabel17.TabIndex = 174
        Me.JalnorexLabel17.Text = "～"
        '
        'txtKobetuSikyubiFrom
        '
        Me.txtKobetuSikyubiFrom.Day = 0
        Me.txtKobetuSikyubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Era = ""
        Me.txtKobetuSikyubiFrom.EraNumber = 0
        Me.txtKobetuSikyubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtKobetuSikyubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtKobetuSikyubiFrom.Month = 0
        Me.txtKobetuSikyubiFrom.Name = "txtKobetuSikyubiFrom"
        Me.txtKobetuSikyubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtKobetuSikyubiFrom.TabIndex = 2
        Me.txtKobetuSikyubiFrom.Value = New Date(CType(0, Long))
        Me.txtKobetuSikyubiFrom.Year = 0
        '
        'lblSikyukai
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSikyukai.Appearance = Appearance3
        Me.lblSikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyukai.JustifyFull = True
        Me.lblSikyukai.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyukai.Name = "lblSikyukai"
        Me.lblSikyukai.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyukai.TabIndex = 170
        Me.lblSikyukai.Text = "支給回："
        '
        'lblKobetuSikyubi
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyubi.Appearance = Appearance4
        Me.lblKobetuSikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyubi.JustifyFull = True
        Me.lblKobetuSikyubi.Location = New System.Drawing.Point(8, 64)
        Me.lblKobetuSikyubi.Name = "lblKobetuSikyubi"
        Me.lblKobetuSikyubi.Size = New System.Drawing.Size(72, 24)
        Me.lblKobetuSikyubi.TabIndex = 171
        Me.lblKobetuSikyubi.Text = "支給日："
        '
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKeisho)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblBukaName)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblYakushokuName)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblBukaNameHyoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblYakushokuNameHyoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKeishoHyoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShoyoShikyukai)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShoyoShikyukaiOutput2)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShoyoShikyukaiOutput1)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShoyoShikyukaiOutput3)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShiharaishaNameHoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShiharaishaName)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKinsyuhyo)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.txtComment)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblTypeBComment)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKinsyuhyoHoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblRuikeigakuHoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKoyoKb)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.cboKoyoKb)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblRuikeigaku)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblInsatuSyuruiHoji)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblInsatuSyurui)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance5.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance5
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 312)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 312)
        Me.gpbSyuturyokuKeisiki.TabIndex = 15
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'lblKeisho
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKeisho.Appearance = Appearance6
        Me.lblKeisho.Location = New System.Drawing.Point(370, 137)
        Me.lblKeisho.Name = "lblKeisho"
        Me.lblKeisho.Size = New System.Drawing.Size(104, 24)
        Me.lblKeisho.TabIndex = 189
        Me.lblKeisho.Text = "する"
        '
        'lblBukaName
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance7
        Me.lblBukaName.Location = New System.Drawing.Point(370, 106)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(104, 24)
        Me.lblBukaName.TabIndex = 188
        Me.lblBukaName.Text = "する"
        '
        'lblYakushokuName
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblYakushokuName.Appearance = Appearance8
        Me.lblYakushokuName.Location = New System.Drawing.Point(370, 77)
        Me.lblYakushokuName.Name = "lblYakushokuName"
        Me.lblYakushokuName.Size = New System.Drawing.Size(104, 24)
        Me.lblYakushokuName.TabIndex = 187
        Me.lblYakushokuName.Text = "する"
        '
        'lblBukaNameHyoji
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblBukaNameHyoji.Appearance = Appearance9
        Me.lblBukaNameHyoji.JustifyFull = True
        Me.lblBukaNameHyoji.Location = New System.Drawing.Point(242, 106)
        Me.lblBukaNameHyoji.Name = "lblBukaNameHyoji"
        Me.lblBukaNameHyoji.Size = New System.Drawing.Size(120, 24)
        Me.lblBukaNameHyoji.TabIndex = 186
        Me.lblBukaNameHyoji.Text = "部課名の出力："
        Me.lblBukaNameHyoji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblYakushokuNameHyoji
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblYakushokuNameHyoji.Appearance = Appearance10
        Me.lblYakushokuNameHyoji.JustifyFull = True
        Me.lblYakushokuNameHyoji.Location = New System.Drawing.Point(242, 77)
        Me.lblYakushokuNameHyoji.Name = "lblYakushokuNameHyoji"
        Me.lblYakushokuNameHyoji.Size = New System.Drawing.Size(120, 24)
        Me.lblYakushokuNameHyoji.TabIndex = 185
        Me.lblYakushokuNameHyoji.Text = "役職名の出力："
        Me.lblYakushokuNameHyoji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKeishoHyoji
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKeishoHyoji.Appearance = Appearance11
        Me.lblKeishoHyoji.JustifyFull = True
        Me.lblKeishoHyoji.Location = New System.Drawing.Point(242, 137)
        Me.lblKeishoHyoji.Name = "lblKeishoHyoji"
        Me.lblKeishoHyoji.Size = New System.Drawing.Size(120, 24)
        Me.lblKeishoHyoji.TabIndex = 184
        Me.lblKeishoHyoji.Text = "敬称の出力："
        '
        'lblShoyoShikyukai
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyukai.Appearance = Appearance12
        Me.lblShoyoShikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyukai.Location = New System.Drawing.Point(136, 137)
        Me.lblShoyoShikyukai.Name = "lblShoyoShikyukai"
        Me.lblShoyoShikyukai.Size = New System.Drawing.Size(104, 24)
        Me.lblShoyoShikyukai.TabIndex = 183
        Me.lblShoyoShikyukai.Text = "する"
        '
        'lblShoyoShikyukaiOutput2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyukaiOutput2.Appearance = Appearance13
        Me.lblShoyoShikyukaiOutput2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyukaiOutput2.JustifyFull = True
        Me.lblShoyoShikyukaiOutput2.Location = New System.Drawing.Point(8, 152)
        Me.lblShoyoShikyukaiOutput2.Name = "lblShoyoShikyukaiOutput2"
        Me.lblShoyoShikyukaiOutput2.Size = New System.Drawing.Size(108, 17)
        Me.lblShoyoShikyukaiOutput2.TabIndex = 181
        Me.lblShoyoShikyukaiOutput2.Text = "名称の出力"
        '
        'lblShoyoShikyukaiOutput1
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyukaiOutput1.Appearance = Appearance14
        Me.lblShoyoShikyukaiOutput1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyukaiOutput1.JustifyFull = True
        Me.lblShoyoShikyukaiOutput1.Location = New System.Drawing.Point(8, 136)
        Me.lblShoyoShikyukaiOutput1.Name = "lblShoyoShikyukaiOutput1"
        Me.lblShoyoShikyukaiOutput1.Size = New System.Drawing.Size(108, 14)
        Me.lblShoyoShikyukaiOutput1.TabIndex = 180
        Me.lblShoyoShikyukaiOutput1.Text = "賞与支給回"
        '
        'lblShoyoShikyukaiOutput3
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblShoyoShikyukaiOutput3.Appearance = Appearance15
        Me.lblShoyoShikyukaiOutput3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShoyoShikyukaiOutput3.JustifyFull = True
        Me.lblShoyoShikyukaiOutput3.Location = New System.Drawing.Point(117, 137)
        Me.lblShoyoShikyukaiOutput3.Name = "lblShoyoShikyukaiOutput3"
        Me.lblShoyoShikyukaiOutput3.Size = New System.Drawing.Size(10, 24)
        Me.lblShoyoShikyukaiOutput3.TabIndex = 182
        Me.lblShoyoShikyukaiOutput3.Text = "："
        '
        'lblShiharaishaNameHoji
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblShiharaishaNameHoji.Appearance = Appearance16
        Me.lblShiharaishaNameHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiharaishaNameHoji.JustifyFull = True
        Me.lblShiharaishaNameHoji.Location = New System.Drawing.Point(8, 172)
        Me.lblShiharaishaNameHoji.Name = "lblShiharaishaNameHoji"
        Me.lblShiharaishaNameHoji.Size = New System.Drawing.Size(120, 24)
        Me.lblShiharaishaNameHoji.TabIndex = 178
        Me.lblShiharaishaNameHoji.Text = "支払者名称："
        '
        'lblShiharaishaName
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblShiharaishaName.Appearance = Appearance17
        Me.lblShiharaishaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShiharaishaName.Location = New System.Drawing.Point(136, 172)
        Me.lblShiharaishaName.Name = "lblShiharaishaName"
        Me.lblShiharaishaName.Size = New System.Drawing.Size(136, 24)
        Me.lblShiharaishaName.TabIndex = 179
        Me.lblShiharaishaName.Text = "屋号＋納税者名"
        '
        'lblKinsyuhyo
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKinsyuhyo.Appearance = Appearance18
        Me.lblKinsyuhyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinsyuhyo.Location = New System.Drawing.Point(136, 77)
        Me.lblKinsyuhyo.Name = "lblKinsyuhyo"
        Me.lblKinsyuhyo.Size = New System.Drawing.Size(104, 24)
        Me.lblKinsyuhyo.TabIndex = 176
        Me.lblKinsyuhyo.Text = "する"
        '
        'txtComment
        '
        Me.txtComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtComment.Location = New System.Drawing.Point(8, 220)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ReadOnly = True
        Me.txtComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtComment.Size = New System.Drawing.Size(408, 80)
        Me.txtComment.TabIndex = 12
        Me.txtComment.TabStop = False
        '
        'lblTypeBComment
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblTypeBComment.Appearance = Appearance19
        Me.lblTypeBComment.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTypeBComment.JustifyFull = True
        Me.lblTypeBComment.Location = New System.Drawing.Point(8, 195)
        Me.lblTypeBComment.Name = "lblTypeBComment"
        Me.lblTypeBComment.Size = New System.Drawing.Size(120, 24)
        Me.lblTypeBComment.TabIndex = 173
        Me.lblTypeBComment.Text = "タイプBコメント："
        '
        'lblKinsyuhyoHoji
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKinsyuhyoHoji.Appearance = Appearance20
        Me.lblKinsyuhyoHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKinsyuhyoHoji.JustifyFull = True
        Me.lblKinsyuhyoHoji.Location = New System.Drawing.Point(8, 77)
        Me.lblKinsyuhyoHoji.Name = "lblKinsyuhyoHoji"
        Me.lblKinsyuhyoHoji.Size = New System.Drawing.Size(120, 24)
        Me.lblKinsyuhyoHoji.TabIndex = 172
        Me.lblKinsyuhyoHoji.Text = "金種表の出力："
        '
        'lblRuikeigakuHoji
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblRuikeigakuHoji.Appearance = Appearance21
        Me.lblRuikeigakuHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRuikeigakuHoji.JustifyFull = True
        Me.lblRuikeigakuHoji.Location = New System.Drawing.Point(8, 106)
        Me.lblRuikeigakuHoji.Name = "lblRuikeigakuHoji"
        Me.lblRuikeigakuHoji.Size = New System.Drawing.Size(120, 24)
        Me.lblRuikeigakuHoji.TabIndex = 170
        Me.lblRuikeigakuHoji.Text = "累計額の出力："
        '
        'lblKoyoKb
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKoyoKb.Appearance = Appearance22
        Me.lblKoyoKb.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoKb.JustifyFull = True
        Me.lblKoyoKb.Location = New System.Drawing.Point(8, 19)
        Me.lblKoyoKb.Name = "lblKoyoKb"
        Me.lblKoyoKb.Size = New System.Drawing.Size(120, 24)
        Me.lblKoyoKb.TabIndex = 164
        Me.lblKoyoKb.Text = "雇用区分："
        '
        'cboKoyoKb
        '
        Me.cboKoyoKb.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoyoKb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyoKb.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyoKb.Location = New System.Drawing.Point(136, 19)
        Me.cboKoyoKb.Name = "cboKoyoKb"
        Me.cboKoyoKb.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyoKb.Size = New System.Drawing.Size(96, 24)
        Me.cboKoyoKb.TabIndex = 1
        Me.cboKoyoKb.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyoKb.Value = ""
        '
        'lblRuikeigaku
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblRuikeigaku.Appearance = Appearance23
        Me.lblRuikeigaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRuikeigaku.Location = New System.Drawing.Point(136, 106)
        Me.lblRuikeigaku.Name = "lblRuikeigaku"
        Me.lblRuikeigaku.Size = New System.Drawing.Size(104, 24)
        Me.lblRuikeigaku.TabIndex = 177
        Me.lblRuikeigaku.Text = "する"
        '
        'lblInsatuSyuruiHoji
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblInsatuSyuruiHoji.Appearance = Appearance24
        Me.lblInsatuSyuruiHoji.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInsatuSyuruiHoji.JustifyFull = True
        Me.lblInsatuSyuruiHoji.Location = New System.Drawing.Point(8, 48)
        Me.lblInsatuSyuruiHoji.Name = "lblInsatuSyuruiHoji"
        Me.lblInsatuSyuruiHoji.Size = New System.Drawing.Size(120, 24)
        Me.lblInsatuSyuruiHoji.TabIndex = 171
        Me.lblInsatuSyuruiHoji.Text = "明細タイプ："
        '
        'lblInsatuSyurui
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblInsatuSyurui.Appearance = Appearance25
        Me.lblInsatuSyurui.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInsatuSyurui.Location = New System.Drawing.Point(136, 48)
        Me.lblInsatuSyurui.Name = "lblInsatuSyurui"
        Me.lblInsatuSyurui.Size = New System.Drawing.Size(136, 24)
        Me.lblInsatuSyurui.TabIndex = 175
        Me.lblInsatuSyurui.Text = "タイプB"
        '
        'pnlCloudKyuyoHeader
        '
        Me.pnlCloudKyuyoHeader.Controls.Add(Me.gpbCloudKaishaInfo)
        Me.pnlCloudKyuyoHeader.Controls.Add(Me.picCloudKyuyo)
        Me.pnlCloudKyuyoHeader.Location = New System.Drawing.Point(12, 45)
        Me.pnlCloudKyuyoHeader.Name = "pnlCloudKyuyoHeader"
        Me.pnlCloudKyuyoHeader.Size = New System.Drawing.Size(1000, 102)
        Me.pnlCloudKyuyoHeader.TabIndex = 305
        '
        'gpbCloudKaishaInfo
        '
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudShainsu)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudKaishaName)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudShainsuTitle)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudKaishaNameTitle)
        Me.gpbCloudKaishaInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance26.ForeColor = System.Drawing.Color.Blue
        Me.gpbCloudKaishaInfo.HeaderAppearance = Appearance26
        Me.gpbCloudKaishaInfo.Location = New System.Drawing.Point(214, 9)
        Me.gpbCloudKaishaInfo.Name = "gpbCloudKaishaInfo"
        Me.gpbCloudKaishaInfo.Size = New System.Drawing.Size(782, 79)
        Me.gpbCloudKaishaInfo.TabIndex = 1
        Me.gpbCloudKaishaInfo.Text = "クラウド側会社情報"
        '
        'lblCloudShainsu
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblCloudShainsu.Appearance = Appearance27
        Me.lblCloudShainsu.Location = New System.Drawing.Point(71, 44)
        Me.lblCloudShainsu.Name = "lblCloudShainsu"
        Me.lblCloudShainsu.Size = New System.Drawing.Size(44, 24)
        Me.lblCloudShainsu.TabIndex = 4
        '
        'lblCloudKaishaName
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaName.Appearance = Appearance28
        Me.lblCloudKaishaName.Location = New System.Drawing.Point(71, 18)
        Me.lblCloudKaishaName.Name = "lblCloudKaishaName"
        Me.lblCloudKaishaName.Size = New System.Drawing.Size(583, 24)
        Me.lblCloudKaishaName.TabIndex = 3
        '
        'lblCloudShainsuTitle
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblCloudShainsuTitle.Appearance = Appearance29
        Me.lblCloudShainsuTitle.JustifyFull = True
        Me.lblCloudShainsuTitle.Location = New System.Drawing.Point(18, 44)
        Me.lblCloudShainsuTitle.Name = "lblCloudShainsuTitle"
        Me.lblCloudShainsuTitle.Size = New System.Drawing.Size(49, 24)
        Me.lblCloudShainsuTitle.TabIndex = 2
        Me.lblCloudShainsuTitle.Text = "社員数："
        '
        'lblCloudKaishaNameTitle
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaNameTitle.Appearance = Appearance30
        Me.lblCloudKaishaNameTitle.JustifyFull = True
        Me.lblCloudKaishaNameTitle.Location = New System.Drawing.Point(18, 18)
        Me.lblCloudKaishaNameTitle.Name = "lblCloudKaishaNameTitle"
        Me.lblCloudKaishaNameTitle.Size = New System.Drawing.Size(49, 24)
        Me.lblCloudKaishaNameTitle.TabIndex = 1
        Me.lblCloudKaishaNameTitle.Text = "会社名："
        '
        'picCloudKyuyo
        '
        Me.picCloudKyuyo.BorderShadowColor = System.Drawing.Color.Empty
        Me.picCloudKyuyo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picCloudKyuyo.Image = CType(resources.GetObject("picCloudKyuyo.Image"), Object)
        Me.picCloudKyuyo.Location = New System.Drawing.Point(3, 19)
        Me.picCloudKyuyo.Name = "picCloudKyuyo"
        Me.picCloudKyuyo.Size = New System.Drawing.Size(205, 63)
        Me.picCloudKyuyo.TabIndex = 0
        '
        'JalnorexLabel1
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance31
        Me.JalnorexLabel1.Location = New System.Drawing.Point(71, 45)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(44, 24)
        Me.JalnorexLabel1.TabIndex = 4
        '
        'frmNkyShoyoMeisaiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.pnlCloudKyuyoHeader)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.Controls.Add(Me.gpbSikyuBi)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShoyoMeisaiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "賞与明細書出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuBi, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.Controls.SetChildIndex(Me.pnlCloudKyuyoHeader, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuBi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuBi.ResumeLayout(False)
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.txtComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyoKb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCloudKyuyoHeader.ResumeLayout(False)
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCloudKaishaInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbSikyuBi As Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSyuturyokuKeisiki As Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboKoyoKb As Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboSikyuKai As Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblInsatuSyurui As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtComment As Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblKinsyuhyo As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKobetuSikyubiTo As Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtKobetuSikyubiFrom As Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblSikyukai As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKobetuSikyubi As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKinsyuhyoHoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblInsatuSyuruiHoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyoKb As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTypeBComment As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblRuikeigakuHoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblRuikeigaku As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaishaNameHoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents pnlCloudKyuyoHeader As Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents gpbCloudKaishaInfo As Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblCloudShainsu As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaName As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudShainsuTitle As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaNameTitle As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents picCloudKyuyo As Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents JalnorexLabel1 As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoShikyukai As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoShikyukaiOutput2 As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoShikyukaiOutput1 As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShoyoShikyukaiOutput3 As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKeisho As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYakushokuName As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaNameHyoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblYakushokuNameHyoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKeishoHyoji As Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaishaName As Ixvorio.Framework.UI.JalnorexLabel
End Class

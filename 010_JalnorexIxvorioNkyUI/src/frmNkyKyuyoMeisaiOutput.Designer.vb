Partial Class frmNkyKyuyoMeisaiOutput
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyKyuyoMeisaiOutput))
        Me.gpbSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKigou1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtSikyuubiTo = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtSikyuubiFrom = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSikyuubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblSikyuugetu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbSyuturyokuKeisiki = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKeishoInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaNameInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakushokuNameInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBukaNameInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakushokuNameInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKeishoInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaishaNameLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblRuikeigakuInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTypeBComment = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblTypeBCommentCaption = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTankaInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKinsyuhyouInsatu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblInsatuSyurui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTankaInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKinsyuhyouInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblInsatuSyuruiLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblRuikeigakuInsatuLabel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboKoyoukubun = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblKoyoukubun = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lbl = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlCloudKyuyoHeader = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.gpbCloudKaishaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblCloudShainsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudShainsuTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaNameTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.picCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuugetu.SuspendLayout()
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.txtTypeBComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKoyoukubun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCloudKyuyoHeader.SuspendLayout()
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCloudKaishaInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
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
        'gpbSikyuugetu
        '
        Me.gpbSikyuugetu.Controls.Add(Me.lblKigou1)
        Me.gpbSikyuugetu.Controls.Add(Me.txtSikyuubiTo)
        Me.gpbSikyuugetu.Controls.Add(Me.txtSikyuubiFrom)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuubi)
        Me.gpbSikyuugetu.Controls.Add(Me.cboSikyuugetu)
        Me.gpbSikyuugetu.Controls.Add(Me.lblSikyuugetu)
        Me.gpbSikyuugetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuugetu.HeaderAppearance = Appearance1
        Me.gpbSikyuugetu.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuugetu.Name = "gpbSikyuugetu"
        Me.gpbSikyuugetu.Size = New System.Drawing.Size(480, 104)
        Me.gpbSikyuugetu.TabIndex = 100
        Me.gpbSikyuugetu.Text = "支給月"
        '
        'lblKigou1
        '
        Me.lblKigou1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKigou1.Location = New System.Drawing.Point(267, 69)
        Me.lblKigou1.Name = "lblKigou1"
        Me.lblKigou1.Size = New System.Drawing.Size(20, 16)
        Me.lblKigou1.TabIndex = 16
        Me.lblKigou1.Text = "～"
        '
        'txtSikyuubiTo
        '
        Me.txtSikyuubiTo.Day = 0
        Me.txtSikyuubiTo.DefaultValue = New Date(CType(0, Long))
        Me.txtSikyuubiTo.Era = ""
        Me.txtSikyuubiTo.EraNumber = 0
        Me.txtSikyuubiTo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyuubiTo.Location = New System.Drawing.Point(288, 64)
        Me.txtSikyuubiTo.Month = 0
        Me.txtSikyuubiTo.Name = "txtSikyuubiTo"
        Me.txtSikyuubiTo.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiTo.TabIndex = 4
        Me.txtSikyuubiTo.Value = New Date(CType(0, Long))
        Me.txtSikyuubiTo.Year = 0
        '
        'txtSikyuubiFrom
        '
        Me.txtSikyuubiFrom.Day = 0
        Me.txtSikyuubiFrom.DefaultValue = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Era = ""
        Me.txtSikyuubiFrom.EraNumber = 0
        Me.txtSikyuubiFrom.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSikyuubiFrom.Location = New System.Drawing.Point(80, 64)
        Me.txtSikyuubiFrom.Month = 0
        Me.txtSikyuubiFrom.Name = "txtSikyuubiFrom"
        Me.txtSikyuubiFrom.Size = New System.Drawing.Size(184, 24)
        Me.txtSikyuubiFrom.TabIndex = 3
        Me.txtSikyuubiFrom.Value = New Date(CType(0, Long))
        Me.txtSikyuubiFrom.Year = 0
        '
        'lblSikyuubi
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSikyuubi.Appearance = Appearance2
        Me.lblSikyuubi.JustifyFull = True
        Me.lblSikyuubi.Location = New System.Drawing.Point(8, 64)
        Me.lblSikyuubi.Name = "lblSikyuubi"
        Me.lblSikyuubi.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuubi.TabIndex = 2
        Me.lblSikyuubi.Text = "支給日："
        '
        'cboSikyuugetu
        '
        Me.cboSikyuugetu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboSikyuugetu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuugetu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuugetu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboSikyuugetu.Location = New System.Drawing.Point(80, 32)
        Me.cboSikyuugetu.MaxDropDownItems = 12
        Me.cboSikyuugetu.Name = "cboSikyuugetu"
        Me.cboSikyuugetu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboSikyuugetu.Size = New System.Drawing.Size(216, 24)
        Me.cboSikyuugetu.TabIndex = 1
        Me.cboSikyuugetu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboSikyuugetu.Value = ""
        '
        'lblSikyuugetu
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSikyuugetu.Appearance = Appearance3
        Me.lblSikyuugetu.JustifyFull = True
        Me.lblSikyuugetu.Location = New System.Drawing.Point(8, 32)
        Me.lblSikyuugetu.Name = "lblSikyuugetu"
        Me.lblSikyuugetu.Size = New System.Drawing.Size(72, 24)
        Me.lblSikyuugetu.TabIndex = 0
        Me.lblSikyuugetu.Text = "支給月："
        '
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKeishoInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblBukaNameInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblYakushokuNameInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblBukaNameInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblYakushokuNameInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKeishoInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShiharaishaName)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblShiharaishaNameLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblRuikeigakuInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.txtTypeBComment)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblTypeBCommentCaption)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblTankaInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKinsyuhyouInsatu)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblInsatuSyurui)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblTankaInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKinsyuhyouInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblInsatuSyuruiLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblRuikeigakuInsatuLabel)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.cboKoyoukubun)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblKoyoukubun)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance4
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 312)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 312)
        Me.gpbSyuturyokuKeisiki.TabIndex = 101
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'lblKeishoInsatu
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKeishoInsatu.Appearance = Appearance5
        Me.lblKeishoInsatu.Location = New System.Drawing.Point(370, 136)
        Me.lblKeishoInsatu.Name = "lblKeishoInsatu"
        Me.lblKeishoInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblKeishoInsatu.TabIndex = 21
        Me.lblKeishoInsatu.Text = "する"
        '
        'lblBukaNameInsatu
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblBukaNameInsatu.Appearance = Appearance6
        Me.lblBukaNameInsatu.Location = New System.Drawing.Point(370, 108)
        Me.lblBukaNameInsatu.Name = "lblBukaNameInsatu"
        Me.lblBukaNameInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblBukaNameInsatu.TabIndex = 20
        Me.lblBukaNameInsatu.Text = "する"
        '
        'lblYakushokuNameInsatu
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblYakushokuNameInsatu.Appearance = Appearance7
        Me.lblYakushokuNameInsatu.Location = New System.Drawing.Point(370, 80)
        Me.lblYakushokuNameInsatu.Name = "lblYakushokuNameInsatu"
        Me.lblYakushokuNameInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblYakushokuNameInsatu.TabIndex = 19
        Me.lblYakushokuNameInsatu.Text = "する"
        '
        'lblBukaNameInsatuLabel
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblBukaNameInsatuLabel.Appearance = Appearance8
        Me.lblBukaNameInsatuLabel.JustifyFull = True
        Me.lblBukaNameInsatuLabel.Location = New System.Drawing.Point(242, 108)
        Me.lblBukaNameInsatuLabel.Name = "lblBukaNameInsatuLabel"
        Me.lblBukaNameInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblBukaNameInsatuLabel.TabIndex = 18
        Me.lblBukaNameInsatuLabel.Text = "部課名の出力："
        Me.lblBukaNameInsatuLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblYakushokuNameInsatuLabel
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblYakushokuNameInsatuLabel.Appearance = Appearance9
        Me.lblYakushokuNameInsatuLabel.JustifyFull = True
        Me.lblYakushokuNameInsatuLabel.Location = New System.Drawing.Point(242, 80)
        Me.lblYakushokuNameInsatuLabel.Name = "lblYakushokuNameInsatuLabel"
        Me.lblYakushokuNameInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblYakushokuNameInsatuLabel.TabIndex = 17
        Me.lblYakushokuNameInsatuLabel.Text = "役職名の出力："
        Me.lblYakushokuNameInsatuLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKeishoInsatuLabel
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKeishoInsatuLabel.Appearance = Appearance10
        Me.lblKeishoInsatuLabel.JustifyFull = True
        Me.lblKeishoInsatuLabel.Location = New System.Drawing.Point(242, 136)
        Me.lblKeishoInsatuLabel.Name = "lblKeishoInsatuLabel"
        Me.lblKeishoInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblKeishoInsatuLabel.TabIndex = 16
        Me.lblKeishoInsatuLabel.Text = "敬称の出力："
        '
        'lblShiharaishaName
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblShiharaishaName.Appearance = Appearance11
        Me.lblShiharaishaName.Location = New System.Drawing.Point(136, 164)
        Me.lblShiharaishaName.Name = "lblShiharaishaName"
        Me.lblShiharaishaName.Size = New System.Drawing.Size(104, 24)
        Me.lblShiharaishaName.TabIndex = 15
        Me.lblShiharaishaName.Text = "屋号＋納税者名"
        '
        'lblShiharaishaNameLabel
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShiharaishaNameLabel.Appearance = Appearance12
        Me.lblShiharaishaNameLabel.JustifyFull = True
        Me.lblShiharaishaNameLabel.Location = New System.Drawing.Point(8, 164)
        Me.lblShiharaishaNameLabel.Name = "lblShiharaishaNameLabel"
        Me.lblShiharaishaNameLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblShiharaishaNameLabel.TabIndex = 14
        Me.lblShiharaishaNameLabel.Text = "支払者名称："
        '
        'lblRuikeigakuInsatu
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblRuikeigakuInsatu.Appearance = Appearance13
        Me.lblRuikeigakuInsatu.Location = New System.Drawing.Point(136, 136)
        Me.lblRuikeigakuInsatu.Name = "lblRuikeigakuInsatu"
        Me.lblRuikeigakuInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblRuikeigakuInsatu.TabIndex = 13
        Me.lblRuikeigakuInsatu.Text = "しない"
        '
        'txtTypeBComment
        '
        Me.txtTypeBComment.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtTypeBComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtTypeBComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTypeBComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTypeBComment.Location = New System.Drawing.Point(8, 216)
        Me.txtTypeBComment.Multiline = True
        Me.txtTypeBComment.Name = "txtTypeBComment"
        Me.txtTypeBComment.ReadOnly = True
        Me.txtTypeBComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTypeBComment.Size = New System.Drawing.Size(408, 80)
        Me.txtTypeBComment.TabIndex = 12
        Me.txtTypeBComment.TabStop = False
        '
        'lblTypeBCommentCaption
        '
        Me.lblTypeBCommentCaption.JustifyFull = True
        Me.lblTypeBCommentCaption.Location = New System.Drawing.Point(8, 196)
        Me.lblTypeBCommentCaption.Name = "lblTypeBCommentCaption"
        Me.lblTypeBCommentCaption.Size = New System.Drawing.Size(120, 16)
        Me.lblTypeBCommentCaption.TabIndex = 11
        Me.lblTypeBCommentCaption.Text = "タイプBコメント："
        '
        'lblTankaInsatu
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblTankaInsatu.Appearance = Appearance14
        Me.lblTankaInsatu.Location = New System.Drawing.Point(136, 108)
        Me.lblTankaInsatu.Name = "lblTankaInsatu"
        Me.lblTankaInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblTankaInsatu.TabIndex = 10
        Me.lblTankaInsatu.Text = "しない"
        '
        'lblKinsyuhyouInsatu
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKinsyuhyouInsatu.Appearance = Appearance15
        Me.lblKinsyuhyouInsatu.Location = New System.Drawing.Point(136, 80)
        Me.lblKinsyuhyouInsatu.Name = "lblKinsyuhyouInsatu"
        Me.lblKinsyuhyouInsatu.Size = New System.Drawing.Size(104, 24)
        Me.lblKinsyuhyouInsatu.TabIndex = 9
        Me.lblKinsyuhyouInsatu.Text = "する"
        '
        'lblInsatuSyurui
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblInsatuSyurui.Appearance = Appearance16
        Me.lblInsatuSyurui.Location = New System.Drawing.Point(136, 52)
        Me.lblInsatuSyurui.Name = "lblInsatuSyurui"
        Me.lblInsatuSyurui.Size = New System.Drawing.Size(104, 24)
        Me.lblInsatuSyurui.TabIndex = 8
        Me.lblInsatuSyurui.Text = "タイプB"
        '
        'lblTankaInsatuLabel
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblTankaInsatuLabel.Appearance = Appearance17
        Me.lblTankaInsatuLabel.JustifyFull = True
        Me.lblTankaInsatuLabel.Location = New System.Drawing.Point(8, 108)
        Me.lblTankaInsatuLabel.Name = "lblTankaInsatuLabel"
        Me.lblTankaInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblTankaInsatuLabel.TabIndex = 7
        Me.lblTankaInsatuLabel.Text = "単価の出力："
        Me.lblTankaInsatuLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKinsyuhyouInsatuLabel
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKinsyuhyouInsatuLabel.Appearance = Appearance18
        Me.lblKinsyuhyouInsatuLabel.JustifyFull = True
        Me.lblKinsyuhyouInsatuLabel.Location = New System.Drawing.Point(8, 80)
        Me.lblKinsyuhyouInsatuLabel.Name = "lblKinsyuhyouInsatuLabel"
        Me.lblKinsyuhyouInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblKinsyuhyouInsatuLabel.TabIndex = 6
        Me.lblKinsyuhyouInsatuLabel.Text = "金種表の出力："
        Me.lblKinsyuhyouInsatuLabel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblInsatuSyuruiLabel
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblInsatuSyuruiLabel.Appearance = Appearance19
        Me.lblInsatuSyuruiLabel.JustifyFull = True
        Me.lblInsatuSyuruiLabel.Location = New System.Drawing.Point(8, 52)
        Me.lblInsatuSyuruiLabel.Name = "lblInsatuSyuruiLabel"
        Me.lblInsatuSyuruiLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblInsatuSyuruiLabel.TabIndex = 5
        Me.lblInsatuSyuruiLabel.Text = "明細タイプ："
        '
        'lblRuikeigakuInsatuLabel
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblRuikeigakuInsatuLabel.Appearance = Appearance20
        Me.lblRuikeigakuInsatuLabel.JustifyFull = True
        Me.lblRuikeigakuInsatuLabel.Location = New System.Drawing.Point(8, 136)
        Me.lblRuikeigakuInsatuLabel.Name = "lblRuikeigakuInsatuLabel"
        Me.lblRuikeigakuInsatuLabel.Size = New System.Drawing.Size(120, 24)
        Me.lblRuikeigakuInsatuLabel.TabIndex = 2
        Me.lblRuikeigakuInsatuLabel.Text = "累計額の出力："
        '
        'cboKoyoukubun
        '
        Me.cboKoyoukubun.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKoyoukubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKoyoukubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKoyoukubun.Location = New System.Drawing.Point(136, 24)
        Me.cboKoyoukubun.Name = "cboKoyoukubun"
        Me.cboKoyoukubun.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKoyoukubun.Size = New System.Drawing.Size(96, 24)
        Me.cboKoyoukubun.TabIndex = 1
        Me.cboKoyoukubun.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.cboKoyoukubun.Value = ""
        '
        'lblKoyoukubun
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblKoyoukubun.Appearance = Appearance21
        Me.lblKoyoukubun.JustifyFull = True
        Me.lblKoyoukubun.Location = New System.Drawing.Point(8, 24)
        Me.lblKoyoukubun.Name = "lblKoyoukubun"
        Me.lblKoyoukubun.Size = New System.Drawing.Size(120, 24)
        Me.lblKoyoukubun.TabIndex = 0
        Me.lblKoyoukubun.Text = "雇用区分："
        '
        'lbl
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lbl.Appearance = Appearance22
        Me.lbl.Location = New System.Drawing.Point(188, 144)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(104, 24)
        Me.lbl.TabIndex = 13
        Me.lbl.Text = "する"
        '
        'pnlCloudKyuyoHeader
        '
        Me.pnlCloudKyuyoHeader.Controls.Add(Me.gpbCloudKaishaInfo)
        Me.pnlCloudKyuyoHeader.Controls.Add(Me.picCloudKyuyo)
        Me.pnlCloudKyuyoHeader.Location = New System.Drawing.Point(12, 45)
        Me.pnlCloudKyuyoHeader.Name = "pnlCloudKyuyoHeader"
        Me.pnlCloudKyuyoHeader.Size = New System.Drawing.Size(1000, 102)
        Me.pnlCloudKyuyoHeader.TabIndex = 304
        '
        'gpbCloudKaishaInfo
        '
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudShainsu)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudKaishaName)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudShainsuTitle)
        Me.gpbCloudKaishaInfo.Controls.Add(Me.lblCloudKaishaNameTitle)
        Me.gpbCloudKaishaInfo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance23.ForeColor = System.Drawing.Color.Blue
        Me.gpbCloudKaishaInfo.HeaderAppearance = Appearance23
        Me.gpbCloudKaishaInfo.Location = New System.Drawing.Point(214, 9)
        Me.gpbCloudKaishaInfo.Name = "gpbCloudKaishaInfo"
        Me.gpbCloudKaishaInfo.Size = New System.Drawing.Size(782, 79)
        Me.gpbCloudKaishaInfo.TabIndex = 1
        Me.gpbCloudKaishaInfo.Text = "クラウド側会社情報"
        '
        'lblCloudShainsu
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblCloudShainsu.Appearance = Appearance24
        Me.lblCloudShainsu.Location = New System.Drawing.Point(71, 44)
        Me.lblCloudShainsu.Name = "lblCloudShainsu"
        Me.lblCloudShainsu.Size = New System.Drawing.Size(44, 24)
        Me.lblCloudShainsu.TabIndex = 4
        '
        'lblCloudKaishaName
        '
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaName.Appearance = Appearance25
        Me.lblCloudKaishaName.Location = New System.Drawing.Point(71, 18)
        Me.lblCloudKaishaName.Name = "lblCloudKaishaName"
        Me.lblCloudKaishaName.Size = New System.Drawing.Size(583, 24)
        Me.lblCloudKaishaName.TabIndex = 3
        '
        'lblCloudShainsuTitle
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblCloudShainsuTitle.Appearance = Appearance26
        Me.lblCloudShainsuTitle.JustifyFull = True
        Me.lblCloudShainsuTitle.Location = New System.Drawing.Point(18, 44)
        Me.lblCloudShainsuTitle.Name = "lblCloudShainsuTitle"
        Me.lblCloudShainsuTitle.Size = New System.Drawing.Size(49, 24)
        Me.lblCloudShainsuTitle.TabIndex = 2
        Me.lblCloudShainsuTitle.Text = "社員数："
        '
        'lblCloudKaishaNameTitle
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaNameTitle.Appearance = Appearance27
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
        Me.picCloudKyuyo.Image = resources.GetObject("picCloudKyuyo.Image")
        Me.picCloudKyuyo.Location = New System.Drawing.Point(3, 19)
        Me.picCloudKyuyo.Name = "picCloudKyuyo"
        Me.picCloudKyuyo.Size = New System.Drawing.Size(205, 63)
        Me.picCloudKyuyo.TabIndex = 0
        '
        'frmNkyKyuyoMeisaiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.pnlCloudKyuyoHeader)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.Controls.Add(Me.gpbSikyuugetu)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyKyuyoMeisaiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Vertical
        Me.Text = "給与明細書出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuugetu, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.pnlCloudKyuyoHeader, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuugetu.ResumeLayout(False)
        CType(Me.cboSikyuugetu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.txtTypeBComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKoyoukubun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCloudKyuyoHeader.ResumeLayout(False)
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCloudKaishaInfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gpbSikyuugetu As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbSyuturyokuKeisiki As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtTypeBComment As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblTypeBCommentCaption As Framework.UI.JalnorexLabel
    Friend WithEvents lblTankaInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblKinsyuhyouInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblInsatuSyurui As Framework.UI.JalnorexLabel
    Friend WithEvents cboKoyoukubun As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboSikyuugetu As Framework.UI.JalnorexComboEditor
    Friend WithEvents lbl As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyuugetu As Framework.UI.JalnorexLabel
    Friend WithEvents lblSikyuubi As Framework.UI.JalnorexLabel
    Friend WithEvents lblKigou1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtSikyuubiTo As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtSikyuubiFrom As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblKoyoukubun As Framework.UI.JalnorexLabel
    Friend WithEvents lblInsatuSyuruiLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblRuikeigakuInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblTankaInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblKinsyuhyouInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblRuikeigakuInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaishaNameLabel As Framework.UI.JalnorexLabel
    Friend WithEvents pnlCloudKyuyoHeader As Framework.UI.JalnorexPanel
    Friend WithEvents gpbCloudKaishaInfo As Framework.UI.JalnorexGroupBox
    Friend WithEvents picCloudKyuyo As Framework.UI.JalnorexPictureBox
    Friend WithEvents lblCloudShainsu As Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaName As Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudShainsuTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaNameTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblKeishoInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaNameInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblYakushokuNameInsatu As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaNameInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblYakushokuNameInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblKeishoInsatuLabel As Framework.UI.JalnorexLabel
    Friend WithEvents lblShiharaishaName As Framework.UI.JalnorexLabel
End Class

Partial Class frmNkyShoyoTodoke
    Inherits frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
        Me.gpbSikyuKai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblGengo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYeraData = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtMonth = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblYear = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMonth = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSikyukai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKobetuSikyuGetu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboSikyuKai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.optSikyuMu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optSikyuU = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbSikyuUmu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblSikyuUmu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTesyutuYmd = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblTesyutuYmd = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTesyutuYmd = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.gpbSyuturyokuKeisiki = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblOutputKomonsakiValue = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOutputKomonsaki = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOrderJigyosyoValue = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblOrderJigyosyo = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMyNumberKumiai = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMyNumberUnderAge70 = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optTatekei = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optSoushikyu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.JalnorexLabel1 = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpdSoukatsu = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblBikoInput = New Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuKai.SuspendLayout()
        CType(Me.txtMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbSikyuUmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSikyuUmu.SuspendLayout()
        CType(Me.gpbTesyutuYmd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTesyutuYmd.SuspendLayout()
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbSyuturyokuKeisiki.SuspendLayout()
        CType(Me.gpdSoukatsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpdSoukatsu.SuspendLayout()
        Me.SuspendLayout()
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Size = New System.Drawing.Size(524, 79)
        '
        'optDirectPrintA3
        '
        Me.optDirectPrintA3.Visible = True
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Location = New System.Drawing.Point(5, 144)
        Me.pnlOutputShurui.TabIndex = 5
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Location = New System.Drawing.Point(520, 168)
        Me.pnlPrintShurui.Visible = False
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(5, 39)
        Me.JalnorexGroupBox1.TabIndex = 4
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Location = New System.Drawing.Point(520, 144)
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.TabIndex = 6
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
        'pnlMyNumber
        '
        Me.pnlMyNumber.TabIndex = 304
        '
        'gpbSikyuKai
        '
        Me.gpbSikyuKai.Controls.Add(Me.lblGengo)
        Me.gpbSikyuKai.Controls.Add(Me.lblYeraData)
        Me.gpbSikyuKai.Controls.Add(Me.txtMonth)
        Me.gpbSikyuKai.Controls.Add(Me.lblYear)
        Me.gpbSikyuKai.Controls.Add(Me.lblMonth)
        Me.gpbSikyuKai.Controls.Add(Me.lblSikyukai)
        Me.gpbSikyuKai.Controls.Add(Me.lblKobetuSikyuGetu)
        Me.gpbSikyuKai.Controls.Add(Me.cboSikyuKai)
        Me.gpbSikyuKai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuKai.HeaderAppearance = Appearance1
        Me.gpbSikyuKai.Location = New System.Drawing.Point(5, 200)
        Me.gpbSikyuKai.Name = "gpbSikyuKai"
        Me.gpbSikyuKai.Size = New System.Drawing.Size(480, 72)
        Me.gpbSikyuKai.TabIndex = 100
        Me.gpbSikyuKai.Text = "支給回"
        '
        'lblGengo
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblGengo.Appearance = Appearance2
        Me.lblGengo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGengo.Location = New System.Drawing.Point(112, 42)
        Me.lblGengo.Name = "lblGengo"
        Me.lblGengo.Size = New System.Drawing.Size(32, 24)
        Me.lblGengo.TabIndex = 176
        Me.lblGengo.Text = STR_HEISEI
        '
        'lblYeraData
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblYeraData.Appearance = Appearance3
        Me.lblYeraData.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYeraData.Location = New System.Drawing.Point(149, 42)
        Me.lblYeraData.Name = "lblYeraData"
        Me.lblYeraData.Size = New System.Drawing.Size(24, 24)
        Me.lblYeraData.TabIndex = 175
        Me.lblYeraData.Text = "17"
        '
        'txtMonth
        '
        Me.txtMonth.BackColor = System.Drawing.Color.White
        Me.txtMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonth.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtMonth.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("00", "", "", "-", "", "0", "")
        Me.txtMonth.DropDown = New GrapeCity.Win.Input.DropDown(CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtMonth.Format = New GrapeCity.Win.Input.NumberDisplayFormat("00", "", "", "-", "", "0", "")
        Me.txtMonth.Location = New System.Drawing.Point(200, 42)
        Me.txtMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtMonth.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtMonth.Name = "txtMonth"
        Me.txtMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.txtMonth.Size = New System.Drawing.Size(24, 24)
        Me.txtMonth.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, CType(0, GrapeCity.Win.Input.ButtonPosition), False, CType(0, GrapeCity.Win.Input.Visibility), System.Windows.Forms.FlatStyle.System)
        Me.txtMonth.TabIndex = 1
        Me.txtMonth.TextHAlign = CType(2, GrapeCity.Win.Input.AlignHorizontal)
        Me.txtMonth.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtMonth.Value = Nothing
        '
        'lblYear
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblYear.Appearance = Appearance4
        Me.lblYear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblYear.Location = New System.Drawing.Point(176, 42)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(20, 24)
        Me.lblYear.TabIndex = 174
        Me.lblYear.Text = "年"
        '
        'lblMonth
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMonth.Appearance = Appearance5
        Me.lblMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMonth.Location = New System.Drawing.Point(232, 42)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(20, 24)
        Me.lblMonth.TabIndex = 172
        Me.lblMonth.Text = "月"
        '
        'lblSikyukai
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblSikyukai.Appearance = Appearance6
        Me.lblSikyukai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyukai.JustifyFull = True
        Me.lblSikyukai.Location = New System.Drawing.Point(8, 15)
        Me.lblSikyukai.Name = "lblSikyukai"
        Me.lblSikyukai.Size = New System.Drawing.Size(96, 24)
        Me.lblSikyukai.TabIndex = 170
        Me.lblSikyukai.Text = "支給回："
        '
        'lblKobetuSikyuGetu
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKobetuSikyuGetu.Appearance = Appearance7
        Me.lblKobetuSikyuGetu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKobetuSikyuGetu.JustifyFull = True
        Me.lblKobetuSikyuGetu.Location = New System.Drawing.Point(8, 42)
        Me.lblKobetuSikyuGetu.Name = "lblKobetuSikyuGetu"
        Me.lblKobetuSikyuGetu.Size = New System.Drawing.Size(96, 24)
        Me.lblKobetuSikyuGetu.TabIndex = 171
        Me.lblKobetuSikyuGetu.Text = "支給月："
        '
        'cboSikyuKai
        '
        Me.cboSikyuKai.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboSikyuKai.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSikyuKai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboSikyuKai.Location = New System.Drawing.Point(112, 15)
        Me.cboSikyuKai.MaxDropDownItems = 12
        Me.cboSikyuKai.Name = "cboSikyuKai"
        Me.cboSikyuKai.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboSikyuKai.Size = New System.Drawing.Size(200, 24)
        Me.cboSikyuKai.TabIndex = 0
        Me.cboSikyuKai.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboSikyuKai.Value = ""
        '
        'optSikyuMu
        '
        Me.optSikyuMu.AutoSize = True
        Me.optSikyuMu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSikyuMu.Location = New System.Drawing.Point(192, 17)
        Me.optSikyuMu.Name = "optSikyuMu"
        Me.optSikyuMu.Size = New System.Drawing.Size(281, 19)
        Me.optSikyuMu.TabIndex = 10
        Me.optSikyuMu.Text = "不支給（賞与不支給報告書を出力）"
        '
        'optSikyuU
        '
        Me.optSikyuU.Checked = True
        Me.optSikyuU.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSikyuU.Location = New System.Drawing.Point(112, 17)
        Me.optSikyuU.Name = "optSikyuU"
        Me.optSikyuU.Size = New System.Drawing.Size(56, 24)
        Me.optSikyuU.TabIndex = 10
        Me.optSikyuU.TabStop = True
        Me.optSikyuU.Text = "支給"
        '
        'gpbSikyuUmu
        '
        Me.gpbSikyuUmu.Controls.Add(Me.lblSikyuUmu)
        Me.gpbSikyuUmu.Controls.Add(Me.optSikyuMu)
        Me.gpbSikyuUmu.Controls.Add(Me.optSikyuU)
        Me.gpbSikyuUmu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance8.ForeColor = System.Drawing.Color.Blue
        Me.gpbSikyuUmu.HeaderAppearance = Appearance8
        Me.gpbSikyuUmu.Location = New System.Drawing.Point(5, 334)
        Me.gpbSikyuUmu.Name = "gpbSikyuUmu"
        Me.gpbSikyuUmu.Size = New System.Drawing.Size(480, 48)
        Me.gpbSikyuUmu.TabIndex = 103
        Me.gpbSikyuUmu.Text = "支給の有無"
        '
        'lblSikyuUmu
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblSikyuUmu.Appearance = Appearance9
        Me.lblSikyuUmu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSikyuUmu.JustifyFull = True
        Me.lblSikyuUmu.Location = New System.Drawing.Point(8, 17)
        Me.lblSikyuUmu.Name = "lblSikyuUmu"
        Me.lblSikyuUmu.Size = New System.Drawing.Size(96, 24)
        Me.lblSikyuUmu.TabIndex = 170
        Me.lblSikyuUmu.Text = "支給の有無："
        '
        'gpbTesyutuYmd
        '
        Me.gpbTesyutuYmd.Controls.Add(Me.lblTesyutuYmd)
        Me.gpbTesyutuYmd.Controls.Add(Me.txtTesyutuYmd)
        Me.gpbTesyutuYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance10.ForeColor = System.Drawing.Color.Blue
        Me.gpbTesyutuYmd.HeaderAppearance = Appearance10
        Me.gpbTesyutuYmd.Location = New System.Drawing.Point(5, 278)
        Me.gpbTesyutuYmd.Name = "gpbTesyutuYmd"
        Me.gpbTesyutuYmd.Size = New System.Drawing.Size(480, 50)
        Me.gpbTesyutuYmd.TabIndex = 102
        Me.gpbTesyutuYmd.Text = "提出年月日"
        '
        'lblTesyutuYmd
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblTesyutuYmd.Appearance = Appearance11
        Me.lblTesyutuYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTesyutuYmd.JustifyFull = True
        Me.lblTesyutuYmd.Location = New System.Drawing.Point(8, 18)
        Me.lblTesyutuYmd.Name = "lblTesyutuYmd"
        Me.lblTesyutuYmd.Size = New System.Drawing.Size(96, 24)
        Me.lblTesyutuYmd.TabIndex = 173
        Me.lblTesyutuYmd.Text = "提出年月日：　"
        '
        'txtTesyutuYmd
        '
        Me.txtTesyutuYmd.Day = 0
        Me.txtTesyutuYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtTesyutuYmd.Era = ""
        Me.txtTesyutuYmd.EraNumber = 0
        Me.txtTesyutuYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtTesyutuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTesyutuYmd.Location = New System.Drawing.Point(112, 18)
        Me.txtTesyutuYmd.Month = 0
        Me.txtTesyutuYmd.Name = "txtTesyutuYmd"
        Me.txtTesyutuYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtTesyutuYmd.SpaceDay = True
        Me.txtTesyutuYmd.SpaceEra = True
        Me.txtTesyutuYmd.SpaceMonth = True
        Me.txtTesyutuYmd.SpaceYear = True
        Me.txtTesyutuYmd.TabIndex = 172
        Me.txtTesyutuYmd.Value = New Date(CType(0, Long))
        Me.txtTesyutuYmd.Year = 0
        '
        'gpbSyuturyokuKeisiki
        '
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblOutputKomonsakiValue)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblOutputKomonsaki)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblOrderJigyosyoValue)
        Me.gpbSyuturyokuKeisiki.Controls.Add(Me.lblOrderJigyosyo)
        Me.gpbSyuturyokuKeisiki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance12.ForeColor = System.Drawing.Color.Blue
        Me.gpbSyuturyokuKeisiki.HeaderAppearance = Appearance12
        Me.gpbSyuturyokuKeisiki.Location = New System.Drawing.Point(5, 388)
        Me.gpbSyuturyokuKeisiki.Name = "gpbSyuturyokuKeisiki"
        Me.gpbSyuturyokuKeisiki.Size = New System.Drawing.Size(480, 66)
        Me.gpbSyuturyokuKeisiki.TabIndex = 304
        Me.gpbSyuturyokuKeisiki.Text = "出力形式"
        '
        'lblOutputKomonsakiValue
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblOutputKomonsakiValue.Appearance = Appearance13
        Me.lblOutputKomonsakiValue.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutputKomonsakiValue.Location = New System.Drawing.Point(216, 38)
        Me.lblOutputKomonsakiValue.Name = "lblOutputKomonsakiValue"
        Me.lblOutputKomonsakiValue.Size = New System.Drawing.Size(136, 24)
        Me.lblOutputKomonsakiValue.TabIndex = 178
        Me.lblOutputKomonsakiValue.Text = "記名"
        '
        'lblOutputKomonsaki
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblOutputKomonsaki.Appearance = Appearance14
        Me.lblOutputKomonsaki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOutputKomonsaki.JustifyFull = True
        Me.lblOutputKomonsaki.Location = New System.Drawing.Point(8, 38)
        Me.lblOutputKomonsaki.Name = "lblOutputKomonsaki"
        Me.lblOutputKomonsaki.Size = New System.Drawing.Size(200, 24)
        Me.lblOutputKomonsaki.TabIndex = 177
        Me.lblOutputKomonsaki.Text = "記名欄に顧問先名を出力するか："
        '
        'lblOrderJigyosyoValue
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblOrderJigyosyoValue.Appearance = Appearance15
        Me.lblOrderJigyosyoValue.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOrderJigyosyoValue.Location = New System.Drawing.Point(216, 16)
        Me.lblOrderJigyosyoValue.Name = "lblOrderJigyosyoValue"
        Me.lblOrderJigyosyoValue.Size = New System.Drawing.Size(136, 24)
        Me.lblOrderJigyosyoValue.TabIndex = 176
        Me.lblOrderJigyosyoValue.Text = "はい"
        '
        'lblOrderJigyosyo
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblOrderJigyosyo.Appearance = Appearance16
        Me.lblOrderJigyosyo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblOrderJigyosyo.JustifyFull = True
        Me.lblOrderJigyosyo.Location = New System.Drawing.Point(8, 16)
        Me.lblOrderJigyosyo.Name = "lblOrderJigyosyo"
        Me.lblOrderJigyosyo.Size = New System.Drawing.Size(184, 24)
        Me.lblOrderJigyosyo.TabIndex = 172
        Me.lblOrderJigyosyo.Text = "出力順序に事業所を含めるか："
        '
        'lblMyNumberKumiai
        '
        Appearance17.ForeColor = System.Drawing.Color.Red
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblMyNumberKumiai.Appearance = Appearance17
        Me.lblMyNumberKumiai.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberKumiai.Location = New System.Drawing.Point(509, 168)
        Me.lblMyNumberKumiai.Name = "lblMyNumberKumiai"
        Me.lblMyNumberKumiai.Size = New System.Drawing.Size(490, 17)
        Me.lblMyNumberKumiai.TabIndex = 10005
        Me.lblMyNumberKumiai.Text = "※組合管掌健保用にはマイナンバーは出力されません。"
        '
        'lblMyNumberUnderAge70
        '
        Appearance18.ForeColor = System.Drawing.Color.Red
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblMyNumberUnderAge70.Appearance = Appearance18
        Me.lblMyNumberUnderAge70.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMyNumberUnderAge70.Location = New System.Drawing.Point(509, 148)
        Me.lblMyNumberUnderAge70.Name = "lblMyNumberUnderAge70"
        Me.lblMyNumberUnderAge70.Size = New System.Drawing.Size(490, 17)
        Me.lblMyNumberUnderAge70.TabIndex = 10004
        Me.lblMyNumberUnderAge70.Text = "※７０歳以上被用者のみマイナンバーは出力されます。"
        '
        'optTatekei
        '
        Me.optTatekei.Checked = True
        Me.optTatekei.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTatekei.Location = New System.Drawing.Point(120, 18)
        Me.optTatekei.Name = "optTatekei"
        Me.optTatekei.Size = New System.Drawing.Size(200, 24)
        Me.optTatekei.TabIndex = 10
        Me.optTatekei.TabStop = True
        Me.optTatekei.Text = "賞与額（合計）の縦計"
        '
        'optSoushikyu
        '
        Me.optSoushikyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSoushikyu.Location = New System.Drawing.Point(304, 18)
        Me.optSoushikyu.Name = "optSoushikyu"
        Me.optSoushikyu.Size = New System.Drawing.Size(168, 24)
        Me.optSoushikyu.TabIndex = 10
        Me.optSoushikyu.Text = "１円単位の総支給額"
        '
        'JalnorexLabel1
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.JalnorexLabel1.Appearance = Appearance19
        Me.JalnorexLabel1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.JalnorexLabel1.JustifyFull = True
        Me.JalnorexLabel1.Location = New System.Drawing.Point(8, 18)
        Me.JalnorexLabel1.Name = "JalnorexLabel1"
        Me.JalnorexLabel1.Size = New System.Drawing.Size(104, 24)
        Me.JalnorexLabel1.TabIndex = 170
        Me.JalnorexLabel1.Text = "賞与支給総額　："
        '
        'gpdSoukatsu
        '
        Me.gpdSoukatsu.Controls.Add(Me.JalnorexLabel1)
        Me.gpdSoukatsu.Controls.Add(Me.optSoushikyu)
        Me.gpdSoukatsu.Controls.Add(Me.optTatekei)
        Me.gpdSoukatsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Appearance20.ForeColor = System.Drawing.Color.Blue
        Me.gpdSoukatsu.HeaderAppearance = Appearance20
        Me.gpdSoukatsu.Location = New System.Drawing.Point(5, 460)
        Me.gpdSoukatsu.Name = "gpdSoukatsu"
        Me.gpdSoukatsu.Size = New System.Drawing.Size(480, 48)
        Me.gpdSoukatsu.TabIndex = 171
        Me.gpdSoukatsu.Text = "賞与支払届総括表　賞与支給総額の出力"
        Me.gpdSoukatsu.Visible = False
        '
        'lblBikoInput
        '
        Me.lblBikoInput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblBikoInput.Appearance = Appearance21
        Me.lblBikoInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBikoInput.Location = New System.Drawing.Point(11, 606)
        Me.lblBikoInput.Name = "lblBikoInput"
        Me.lblBikoInput.Size = New System.Drawing.Size(442, 26)
        Me.lblBikoInput.TabIndex = 10006
        Me.lblBikoInput.Text = "※備考欄については、社員情報登録・訂正の社保情報で登録できます。"
        '
        'frmNkyShoyoTodoke
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblBikoInput)
        Me.Controls.Add(Me.lblMyNumberKumiai)
        Me.Controls.Add(Me.lblMyNumberUnderAge70)
        Me.Controls.Add(Me.gpbSyuturyokuKeisiki)
        Me.Controls.Add(Me.gpbSikyuUmu)
        Me.Controls.Add(Me.gpbSikyuKai)
        Me.Controls.Add(Me.gpbTesyutuYmd)
        Me.Controls.Add(Me.gpdSoukatsu)
        Me.IsMyNumberKbn = True
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShoyoTodoke"
        Me.OutputOrderDirection = CType(1, Global.Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction)
        Me.SetMyNumberOutputKbn = True
        Me.Text = "賞与支払届・不支給報告書出力"
        Me.Controls.SetChildIndex(Me.gpdSoukatsu, 0)
        Me.Controls.SetChildIndex(Me.gpbTesyutuYmd, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuKai, 0)
        Me.Controls.SetChildIndex(Me.gpbSikyuUmu, 0)
        Me.Controls.SetChildIndex(Me.gpbSyuturyokuKeisiki, 0)
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.lblMyNumberUnderAge70, 0)
        Me.Controls.SetChildIndex(Me.lblMyNumberKumiai, 0)
        Me.Controls.SetChildIndex(Me.lblBikoInput, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuKai.ResumeLayout(False)
        CType(Me.txtMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSikyuKai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbSikyuUmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSikyuUmu.ResumeLayout(False)
        Me.gpbSikyuUmu.PerformLayout()
        CType(Me.gpbTesyutuYmd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTesyutuYmd.ResumeLayout(False)
        CType(Me.gpbSyuturyokuKeisiki, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbSyuturyokuKeisiki.ResumeLayout(False)
        CType(Me.gpdSoukatsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpdSoukatsu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboSikyuKai As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblSikyukai As Framework.UI.JalnorexLabel
    Friend WithEvents gpbTesyutuYmd As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblTesyutuYmd As Framework.UI.JalnorexLabel
    Friend WithEvents txtTesyutuYmd As Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents optSikyuU As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbSikyuUmu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblSikyuUmu As Framework.UI.JalnorexLabel
    Friend WithEvents optSikyuMu As Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbSikyuKai As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKobetuSikyuGetu As Framework.UI.JalnorexLabel
    Friend WithEvents txtMonth As Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblYear As Framework.UI.JalnorexLabel
    Friend WithEvents lblMonth As Framework.UI.JalnorexLabel
    Friend WithEvents lblGengo As Framework.UI.JalnorexLabel
    Friend WithEvents lblYeraData As Framework.UI.JalnorexLabel
    Friend WithEvents gpbSyuturyokuKeisiki As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblOrderJigyosyo As Framework.UI.JalnorexLabel
    Friend WithEvents lblOrderJigyosyoValue As Framework.UI.JalnorexLabel
    Friend WithEvents lblOutputKomonsakiValue As Framework.UI.JalnorexLabel
    Friend WithEvents lblOutputKomonsaki As Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberKumiai As Framework.UI.JalnorexLabel
    Friend WithEvents optTatekei As Framework.UI.JalnorexRadioButton
    Friend WithEvents optSoushikyu As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexLabel1 As Framework.UI.JalnorexLabel
    Friend WithEvents gpdSoukatsu As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblBikoInput As Framework.UI.JalnorexLabel
    Friend WithEvents lblMyNumberUnderAge70 As Framework.UI.JalnorexLabel
End Class

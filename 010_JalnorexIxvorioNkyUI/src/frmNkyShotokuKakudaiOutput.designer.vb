<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyShotokuKakudaiOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance6 As Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance2 As Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        appearance2 = New Infragistics.Win.Appearance()
        appearance3 = New Infragistics.Win.Appearance()
        appearance4 = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        appearance6 = New Infragistics.Win.Appearance()
        appearance7 = New Infragistics.Win.Appearance()
        Me.gpbShutsuryokuData = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShutsuryokuData2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShutsuryokuData1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbTaishoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtTaishokuDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.optTaishokuAll = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optTaishoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbKijunNen = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboKijunNen = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbTekiyoNen = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboTekiyoNen = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.gpbKazeiData = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblKazeiData2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKazeiData1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKazeiDataSankou = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optKazeiData2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optKazeiData1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblShutsuryokuChui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShutsuryokuTimeChui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaishokuChui = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        CType(Me.pnlOutputShurui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOutputShurui.SuspendLayout()
        CType(Me.pnlPrintShurui, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDuplex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        CType(Me.JalnorexPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexPanel1.SuspendLayout()
        CType(Me.pnlMyNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMyNumber.SuspendLayout()
        CType(Me.gpbShutsuryokuData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShutsuryokuData.SuspendLayout()
        CType(Me.gpbTaishoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTaishoku.SuspendLayout()
        CType(Me.gpbKijunNen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKijunNen.SuspendLayout()
        CType(Me.cboKijunNen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbTekiyoNen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTekiyoNen.SuspendLayout()
        CType(Me.cboTekiyoNen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbKazeiData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKazeiData.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Enabled = False
        Me.pnlOutput.Size = New System.Drawing.Size(523, 411)
        Me.pnlOutput.TabIndex = 11
        Me.pnlOutput.Visible = False
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.TabIndex = 200
        '
        'optPreview
        '
        Me.optPreview.TabIndex = 2
        Me.optPreview.Visible = False
        '
        'optExcel
        '
        Me.optExcel.Checked = True
        Me.optExcel.Location = New System.Drawing.Point(132, 3)
        Me.optExcel.TabIndex = 4
        Me.optExcel.TabStop = True
        Me.optExcel.Visible = True
        '
        'optPrintOut
        '
        Me.optPrintOut.Checked = False
        Me.optPrintOut.Location = New System.Drawing.Point(390, 3)
        Me.optPrintOut.TabIndex = 1
        Me.optPrintOut.TabStop = False
        Me.optPrintOut.Visible = False
        '
        'optPdf
        '
        Me.optPdf.TabIndex = 3
        Me.optPdf.Visible = False
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Enabled = False
        Me.pnlPrintShurui.Location = New System.Drawing.Point(504, 168)
        Me.pnlPrintShurui.TabIndex = 0
        Me.pnlPrintShurui.Visible = False
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Enabled = False
        Me.pnlDuplex.Location = New System.Drawing.Point(504, 144)
        Me.pnlDuplex.TabIndex = 0
        Me.pnlDuplex.Visible = False
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Location = New System.Drawing.Point(5, 168)
        Me.JalnorexPanel1.Visible = False
        '
        'uclFunction
        '
        Me.uclFunction.F10Enabled = False
        Me.uclFunction.F11Enabled = False
        Me.uclFunction.F6Enabled = False
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        Me.uclFunction.F8Enabled = False
        Me.uclFunction.F8KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'gpbShutsuryokuData
        '
        Me.gpbShutsuryokuData.Controls.Add(Me.optShutsuryokuData2)
        Me.gpbShutsuryokuData.Controls.Add(Me.optShutsuryokuData1)
        Me.gpbShutsuryokuData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance1.ForeColor = System.Drawing.Color.Blue
        Me.gpbShutsuryokuData.HeaderAppearance = appearance1
        Me.gpbShutsuryokuData.Location = New System.Drawing.Point(5, 286)
        Me.gpbShutsuryokuData.Name = "gpbShutsuryokuData"
        Me.gpbShutsuryokuData.Size = New System.Drawing.Size(480, 107)
        Me.gpbShutsuryokuData.TabIndex = 101
        Me.gpbShutsuryokuData.Text = "出力データ"
        '
        'optShutsuryokuData2
        '
        Me.optShutsuryokuData2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutsuryokuData2.Location = New System.Drawing.Point(24, 62)
        Me.optShutsuryokuData2.Name = "optShutsuryokuData2"
        Me.optShutsuryokuData2.Size = New System.Drawing.Size(136, 24)
        Me.optShutsuryokuData2.TabIndex = 7
        Me.optShutsuryokuData2.Text = "適用年度のみ"
        '
        'optShutsuryokuData1
        '
        Me.optShutsuryokuData1.Checked = True
        Me.optShutsuryokuData1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutsuryokuData1.Location = New System.Drawing.Point(24, 32)
        Me.optShutsuryokuData1.Name = "optShutsuryokuData1"
        Me.optShutsuryokuData1.Size = New System.Drawing.Size(312, 24)
        Me.optShutsuryokuData1.TabIndex = 6
        Me.optShutsuryokuData1.TabStop = True
        Me.optShutsuryokuData1.Text = "適用年度、基準事業年度、前事業年度"
        '
        'gpbTaishoku
        '
        Me.gpbTaishoku.Controls.Add(Me.txtTaishokuDate)
        Me.gpbTaishoku.Controls.Add(Me.optTaishokuAll)
        Me.gpbTaishoku.Controls.Add(Me.optTaishoku)
        Me.gpbTaishoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance11.ForeColor = System.Drawing.Color.Blue
        Me.gpbTaishoku.HeaderAppearance = appearance11
        Me.gpbTaishoku.Location = New System.Drawing.Point(5, 284)
        Me.gpbTaishoku.Name = "gpbTaishoku"
        Me.gpbTaishoku.Size = New System.Drawing.Size(480, 107)
        Me.gpbTaishoku.TabIndex = 102
        Me.gpbTaishoku.Text = "出力から除外する退職社員の指定"
        '
        'txtTaishokuDate
        '
        Me.txtTaishokuDate.Day = 0
        Me.txtTaishokuDate.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuDate.Era = ""
        Me.txtTaishokuDate.EraNumber = 0
        Me.txtTaishokuDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtTaishokuDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTaishokuDate.Location = New System.Drawing.Point(46, 32)
        Me.txtTaishokuDate.Month = 0
        Me.txtTaishokuDate.Name = "txtTaishokuDate"
        Me.txtTaishokuDate.Size = New System.Drawing.Size(184, 24)
        Me.txtTaishokuDate.TabIndex = 176
        Me.txtTaishokuDate.Value = New Date(CType(0, Long))
        Me.txtTaishokuDate.Year = 0
        '
        'optTaishokuAll
        '
        Me.optTaishokuAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishokuAll.Location = New System.Drawing.Point(24, 65)
        Me.optTaishokuAll.Name = "optTaishokuAll"
        Me.optTaishokuAll.Size = New System.Drawing.Size(208, 24)
        Me.optTaishokuAll.TabIndex = 7
        Me.optTaishokuAll.Text = "すべての社員を出力する"
        '
        'optTaishoku
        '
        Me.optTaishoku.AutoSize = True
        Me.optTaishoku.Checked = True
        Me.optTaishoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optTaishoku.Location = New System.Drawing.Point(24, 32)
        Me.optTaishoku.Name = "optTaishoku"
        Me.optTaishoku.Size = New System.Drawing.Size(441, 19)
        Me.optTaishoku.TabIndex = 6
        Me.optTaishoku.TabStop = True
        Me.optTaishoku.Text = "　　　　　　　　　　　　　以前の退職社員を出力しない"
        '
        'gpbKijunNen
        '
        Me.gpbKijunNen.Controls.Add(Me.cboKijunNen)
        Me.gpbKijunNen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance12.ForeColor = System.Drawing.Color.Blue
        Me.gpbKijunNen.HeaderAppearance = appearance12
        Me.gpbKijunNen.Location = New System.Drawing.Point(5, 397)
        Me.gpbKijunNen.Name = "gpbKijunNen"
        Me.gpbKijunNen.Size = New System.Drawing.Size(480, 80)
        Me.gpbKijunNen.TabIndex = 102
        Me.gpbKijunNen.Text = "基準事業年度"
        '
        'cboKijunNen
        '
        Me.cboKijunNen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboKijunNen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKijunNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboKijunNen.Location = New System.Drawing.Point(24, 30)
        Me.cboKijunNen.MaxDropDownItems = 12
        Me.cboKijunNen.Name = "cboKijunNen"
        Me.cboKijunNen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboKijunNen.Size = New System.Drawing.Size(312, 24)
        Me.cboKijunNen.TabIndex = 5
        Me.cboKijunNen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboKijunNen.Value = ""
        '
        'gpbTekiyoNen
        '
        Me.gpbTekiyoNen.Controls.Add(Me.cboTekiyoNen)
        Me.gpbTekiyoNen.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance13.ForeColor = System.Drawing.Color.Blue
        Me.gpbTekiyoNen.HeaderAppearance = appearance13
        Me.gpbTekiyoNen.Location = New System.Drawing.Point(5, 200)
        Me.gpbTekiyoNen.Name = "gpbTekiyoNen"
        Me.gpbTekiyoNen.Size = New System.Drawing.Size(480, 80)
        Me.gpbTekiyoNen.TabIndex = 100
        Me.gpbTekiyoNen.Text = "適用事業年度"
        '
        'cboTekiyoNen
        '
        Me.cboTekiyoNen.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.cboTekiyoNen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTekiyoNen.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboTekiyoNen.Location = New System.Drawing.Point(24, 30)
        Me.cboTekiyoNen.MaxDropDownItems = 12
        Me.cboTekiyoNen.Name = "cboTekiyoNen"
        Me.cboTekiyoNen.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboTekiyoNen.Size = New System.Drawing.Size(312, 24)
        Me.cboTekiyoNen.TabIndex = 5
        Me.cboTekiyoNen.TextVAlign = GrapeCity.Win.Input.AlignVertical.Center
        Me.cboTekiyoNen.Value = ""
        '
        'gpbKazeiData
        '
        Me.gpbKazeiData.Controls.Add(Me.lblKazeiData2)
        Me.gpbKazeiData.Controls.Add(Me.lblKazeiData1)
        Me.gpbKazeiData.Controls.Add(Me.lblKazeiDataSankou)
        Me.gpbKazeiData.Controls.Add(Me.optKazeiData2)
        Me.gpbKazeiData.Controls.Add(Me.optKazeiData1)
        Me.gpbKazeiData.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        appearance14.ForeColor = System.Drawing.Color.Blue
        Me.gpbKazeiData.HeaderAppearance = appearance14
        Me.gpbKazeiData.Location = New System.Drawing.Point(2, 399)
        Me.gpbKazeiData.Name = "gpbKazeiData"
        Me.gpbKazeiData.Size = New System.Drawing.Size(480, 148)
        Me.gpbKazeiData.TabIndex = 150
        Me.gpbKazeiData.Text = "所得税法上課税されない通勤手当等の集計の選択"
        '
        'lblKazeiData2
        '
        appearance2.TextHAlignAsString = "Center"
        appearance2.TextVAlignAsString = "Middle"
        Me.lblKazeiData2.Appearance = appearance2
        Me.lblKazeiData2.AutoSize = True
        Me.lblKazeiData2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKazeiData2.Location = New System.Drawing.Point(287, 63)
        Me.lblKazeiData2.Name = "lblKazeiData2"
        Me.lblKazeiData2.Size = New System.Drawing.Size(183, 15)
        Me.lblKazeiData2.TabIndex = 10003
        Me.lblKazeiData2.Text = "(課税総額と非課税総額を集計)"
        '
        'lblKazeiData1
        '
        appearance3.TextHAlignAsString = "Center"
        appearance3.TextVAlignAsString = "Middle"
        Me.lblKazeiData1.Appearance = appearance3
        Me.lblKazeiData1.AutoSize = True
        Me.lblKazeiData1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKazeiData1.Location = New System.Drawing.Point(287, 35)
        Me.lblKazeiData1.Name = "lblKazeiData1"
        Me.lblKazeiData1.Size = New System.Drawing.Size(106, 15)
        Me.lblKazeiData1.TabIndex = 9
        Me.lblKazeiData1.Text = "(課税総額を集計)"
        '
        'lblKazeiDataSankou
        '
        appearance4.ForeColor = System.Drawing.Color.Black
        Me.lblKazeiDataSankou.Appearance = appearance4
        Me.lblKazeiDataSankou.AutoSize = True
        Me.lblKazeiDataSankou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKazeiDataSankou.Location = New System.Drawing.Point(27, 91)
        Me.lblKazeiDataSankou.Name = "lblKazeiDataSankou"
        Me.lblKazeiDataSankou.Size = New System.Drawing.Size(432, 33)
        Me.lblKazeiDataSankou.TabIndex = 8
        Me.lblKazeiDataSankou.Text = "＜参考＞VerR02.0以前は非課税額を含めた金額（賃金台帳に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　　　　記載された支給額）を常に集計していました。"
        '
        'optKazeiData2
        '
        Me.optKazeiData2.AutoSize = True
        Me.optKazeiData2.Checked = True
        Me.optKazeiData2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKazeiData2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optKazeiData2.Location = New System.Drawing.Point(24, 61)
        Me.optKazeiData2.Name = "optKazeiData2"
        Me.optKazeiData2.Size = New System.Drawing.Size(263, 18)
        Me.optKazeiData2.TabIndex = 7
        Me.optKazeiData2.TabStop = True
        Me.optKazeiData2.Text = "当年・前年共に非課税額を含めて集計" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'optKazeiData1
        '
        Me.optKazeiData1.AutoSize = True
        Me.optKazeiData1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optKazeiData1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optKazeiData1.Location = New System.Drawing.Point(24, 32)
        Me.optKazeiData1.Name = "optKazeiData1"
        Me.optKazeiData1.Size = New System.Drawing.Size(263, 18)
        Me.optKazeiData1.TabIndex = 6
        Me.optKazeiData1.Text = "当年・前年共に非課税額を除いて集計"
        '
        'lblShutsuryokuChui
        '
        appearance5.ForeColor = System.Drawing.Color.Black
        Me.lblShutsuryokuChui.Appearance = appearance5
        Me.lblShutsuryokuChui.AutoSize = True
        Me.lblShutsuryokuChui.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShutsuryokuChui.Location = New System.Drawing.Point(516, 150)
        Me.lblShutsuryokuChui.Name = "lblShutsuryokuChui"
        Me.lblShutsuryokuChui.Size = New System.Drawing.Size(408, 33)
        Me.lblShutsuryokuChui.TabIndex = 10001
        Me.lblShutsuryokuChui.Text = "人材確保等促進税制資料については令和3年4月1日以後に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開始する適用年度より出力されます。"
        '
        'lblShutsuryokuTimeChui
        '
        appearance6.ForeColor = System.Drawing.Color.Black
        Me.lblShutsuryokuTimeChui.Appearance = appearance6
        Me.lblShutsuryokuTimeChui.AutoSize = True
        Me.lblShutsuryokuTimeChui.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShutsuryokuTimeChui.Location = New System.Drawing.Point(542, 599)
        Me.lblShutsuryokuTimeChui.Name = "lblShutsuryokuTimeChui"
        Me.lblShutsuryokuTimeChui.Size = New System.Drawing.Size(464, 33)
        Me.lblShutsuryokuTimeChui.TabIndex = 10002
        Me.lblShutsuryokuTimeChui.Text = "出力する社員数により、出力に時間がかかる場合があります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出力開始より資料が表示されるまで、しばらくお待ちください。"
        '
        'lblTaishokuChui
        '
        appearance7.ForeColor = System.Drawing.Color.Blue
        Me.lblTaishokuChui.Appearance = appearance7
        Me.lblTaishokuChui.AutoSize = True
        Me.lblTaishokuChui.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTaishokuChui.Location = New System.Drawing.Point(491, 323)
        Me.lblTaishokuChui.Name = "lblTaishokuChui"
        Me.lblTaishokuChui.Size = New System.Drawing.Size(447, 41)
        Me.lblTaishokuChui.TabIndex = 10003
        Me.lblTaishokuChui.Text = "適用年分と前年分の支給データが必要なため、除外する退職日の" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
            "初期表示は、前年分の開始事業年度の前日以前の退職日としています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出力したい退職者が除外されてしまう場合は、日付を変更してください。"
        '
        'frmNkyShotokuKakudaiOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.lblTaishokuChui)
        Me.Controls.Add(Me.lblShutsuryokuTimeChui)
        Me.Controls.Add(Me.lblShutsuryokuChui)
        Me.Controls.Add(Me.gpbKazeiData)
        Me.Controls.Add(Me.gpbTekiyoNen)
        Me.Controls.Add(Me.gpbTaishoku)
        Me.Controls.Add(Me.gpbShutsuryokuData)
        Me.Controls.Add(Me.gpbKijunNen)
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyShotokuKakudaiOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Landscape
        Me.Text = "所得拡大・人材確保促進税制資料出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
        Me.Controls.SetChildIndex(Me.pnlOutput, 0)
        Me.Controls.SetChildIndex(Me.JalnorexStatusBar1, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel1, 0)
        Me.Controls.SetChildIndex(Me.btnAllClear, 0)
        Me.Controls.SetChildIndex(Me.pnlDuplex, 0)
        Me.Controls.SetChildIndex(Me.pnlOutputShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexGroupBox1, 0)
        Me.Controls.SetChildIndex(Me.pnlPrintShurui, 0)
        Me.Controls.SetChildIndex(Me.JalnorexPanel2, 0)
        Me.Controls.SetChildIndex(Me.uclHeader, 0)
        Me.Controls.SetChildIndex(Me.uclFunction, 0)
        Me.Controls.SetChildIndex(Me.btnAllSelect, 0)
        Me.Controls.SetChildIndex(Me.gpbKijunNen, 0)
        Me.Controls.SetChildIndex(Me.gpbShutsuryokuData, 0)
        Me.Controls.SetChildIndex(Me.gpbTaishoku, 0)
        Me.Controls.SetChildIndex(Me.gpbTekiyoNen, 0)
        Me.Controls.SetChildIndex(Me.gpbKazeiData, 0)
        Me.Controls.SetChildIndex(Me.lblShutsuryokuChui, 0)
        Me.Controls.SetChildIndex(Me.lblShutsuryokuTimeChui, 0)
        Me.Controls.SetChildIndex(Me.lblTaishokuChui, 0)
        CType(Me.pnlOutputShurui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOutputShurui.ResumeLayout(False)
        CType(Me.pnlPrintShurui, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDuplex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        CType(Me.JalnorexPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexPanel1.ResumeLayout(False)
        CType(Me.pnlMyNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMyNumber.ResumeLayout(False)
        CType(Me.gpbShutsuryokuData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShutsuryokuData.ResumeLayout(False)
        CType(Me.gpbTaishoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTaishoku.ResumeLayout(False)
        Me.gpbTaishoku.PerformLayout()
        CType(Me.gpbKijunNen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKijunNen.ResumeLayout(False)
        CType(Me.cboKijunNen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbTekiyoNen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTekiyoNen.ResumeLayout(False)
        CType(Me.cboTekiyoNen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbKazeiData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKazeiData.ResumeLayout(False)
        Me.gpbKazeiData.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gpbShutsuryokuData As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optShutsuryokuData2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optShutsuryokuData1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbKijunNen As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboKijunNen As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbTekiyoNen As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboTekiyoNen As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents gpbKazeiData As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblKazeiDataSankou As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optKazeiData2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optKazeiData1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblShutsuryokuChui As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShutsuryokuTimeChui As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKazeiData2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKazeiData1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbTaishoku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optTaishokuAll As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optTaishoku As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents txtTaishokuDate As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents lblTaishokuChui As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNkyGensenOutput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyOutputBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim lbl_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCloudShainsu_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbCloudKaishaInfo_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCloudKaishaName_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCloudShainsuTitle_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblCloudKaishaNameTitle_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyGensenOutput))
        Dim gpbGensenMuShikyuOutput_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbGensenFuyoKomokuOutput_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbGensenHokoku_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblGensenHokokuKbn0_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblGensenHokokuKbn1_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbGensenOutputJun_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbGensenJukyushaNumber_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbGensenShiharaiKafusoku_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbKokaiDate_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim gpbInyoKbn_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblGensenNameInyoKbn_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblGensenAddressInyoKbn_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlCloudKyuyoHeader = New Jalnorex.Ixvorio.Framework.UI.JalnorexPanel()
        Me.gpbCloudKaishaInfo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblCloudShainsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudShainsuTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblCloudKaishaNameTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.picCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.gpbGensenMuShikyuOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGensenMuShikyuOutputKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenMuShikyuOutputKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbGensenFuyoKomokuOutput = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGensenFuyoKomokuOutputKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenFuyoKomokuOutputKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbGensenHokoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblGensenHokokuKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGensenHokokuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.picGensenHokokuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.picGensenHokokuKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox()
        Me.optGensenHokokuKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenHokokuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbGensenOutputJun = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGensenOutputJunKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenOutputJunKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbGensenJukyushaNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGensenJukyushaNumberKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenJukyushaNumberKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbGensenShiharaiKafusoku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optGensenShiharaiKafusokuKbn1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optGensenShiharaiKafusokuKbn0 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbKokaiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtKokaiDate = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.gpbInyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.cboGensenNameInyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboGensenAddressInyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.lblGensenNameInyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblGensenAddressInyoKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.pnlOutputShurui.SuspendLayout()
        Me.pnlPrintShurui.SuspendLayout()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuplex.SuspendLayout()
        Me.JalnorexPanel1.SuspendLayout()
        Me.pnlMyNumber.SuspendLayout()
        Me.pnlCloudKyuyoHeader.SuspendLayout()
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCloudKaishaInfo.SuspendLayout()
        CType(Me.gpbGensenMuShikyuOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenMuShikyuOutput.SuspendLayout()
        CType(Me.gpbGensenFuyoKomokuOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenFuyoKomokuOutput.SuspendLayout()
        CType(Me.gpbGensenHokoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenHokoku.SuspendLayout()
        CType(Me.gpbGensenOutputJun, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenOutputJun.SuspendLayout()
        CType(Me.gpbGensenJukyushaNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenJukyushaNumber.SuspendLayout()
        CType(Me.gpbGensenShiharaiKafusoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbGensenShiharaiKafusoku.SuspendLayout()
        CType(Me.gpbKokaiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKokaiDate.SuspendLayout()
        CType(Me.gpbInyoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbInyoKbn.SuspendLayout()
        CType(Me.cboGensenNameInyoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboGensenAddressInyoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlOutput
        '
        Me.pnlOutput.Size = New System.Drawing.Size(523, 431)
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
        Me.uclFunction.F6Enabled = False
        Me.uclFunction.F7Enabled = False
        Me.uclFunction.F7KeyText = ""
        '
        'uclHeader
        '
        Me.uclHeader.IsDisplayBtnTodokede = True
        '
        'lbl
        '
        lbl_Appearance.TextVAlignAsString = "Middle"
        Me.lbl.Appearance = lbl_Appearance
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
        gpbCloudKaishaInfo_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbCloudKaishaInfo.HeaderAppearance = gpbCloudKaishaInfo_HeaderAppearance
        Me.gpbCloudKaishaInfo.Location = New System.Drawing.Point(214, 9)
        Me.gpbCloudKaishaInfo.Name = "gpbCloudKaishaInfo"
        Me.gpbCloudKaishaInfo.Size = New System.Drawing.Size(782, 79)
        Me.gpbCloudKaishaInfo.TabIndex = 1
        Me.gpbCloudKaishaInfo.Text = "クラウド側会社情報"
        '
        'lblCloudShainsu
        '
        lblCloudShainsu_Appearance.TextVAlignAsString = "Middle"
        Me.lblCloudShainsu.Appearance = lblCloudShainsu_Appearance
        Me.lblCloudShainsu.Location = New System.Drawing.Point(71, 44)
        Me.lblCloudShainsu.Name = "lblCloudShainsu"
        Me.lblCloudShainsu.Size = New System.Drawing.Size(44, 24)
        Me.lblCloudShainsu.TabIndex = 4
        '
        'lblCloudKaishaName
        '
        lblCloudKaishaName_Appearance.ImageVAlign = Infragistics.Win.VAlign.Bottom
        lblCloudKaishaName_Appearance.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaName.Appearance = lblCloudKaishaName_Appearance
        Me.lblCloudKaishaName.Location = New System.Drawing.Point(71, 18)
        Me.lblCloudKaishaName.Name = "lblCloudKaishaName"
        Me.lblCloudKaishaName.Size = New System.Drawing.Size(583, 24)
        Me.lblCloudKaishaName.TabIndex = 3
        '
        'lblCloudShainsuTitle
        '
        lblCloudShainsuTitle_Appearance.TextVAlignAsString = "Middle"
        Me.lblCloudShainsuTitle.Appearance = lblCloudShainsuTitle_Appearance
        Me.lblCloudShainsuTitle.JustifyFull = True
        Me.lblCloudShainsuTitle.Location = New System.Drawing.Point(18, 44)
        Me.lblCloudShainsuTitle.Name = "lblCloudShainsuTitle"
        Me.lblCloudShainsuTitle.Size = New System.Drawing.Size(49, 24)
        Me.lblCloudShainsuTitle.TabIndex = 2
        Me.lblCloudShainsuTitle.Text = "社員数："
        '
        'lblCloudKaishaNameTitle
        '
        lblCloudKaishaNameTitle_Appearance.TextVAlignAsString = "Middle"
        Me.lblCloudKaishaNameTitle.Appearance = lblCloudKaishaNameTitle_Appearance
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
        Me.picCloudKyuyo.Image = CType(resources.GetObject("picCloudKyuyo.Image"), System.Drawing.Image)
        Me.picCloudKyuyo.Location = New System.Drawing.Point(3, 19)
        Me.picCloudKyuyo.Name = "picCloudKyuyo"
        Me.picCloudKyuyo.Size = New System.Drawing.Size(205, 63)
        Me.picCloudKyuyo.TabIndex = 0
        '
        'gpbGensenMuShikyuOutput
        '
        Me.gpbGensenMuShikyuOutput.Controls.Add(Me.optGensenMuShikyuOutputKbn1)
        Me.gpbGensenMuShikyuOutput.Controls.Add(Me.optGensenMuShikyuOutputKbn0)
        Me.gpbGensenMuShikyuOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenMuShikyuOutput_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenMuShikyuOutput.HeaderAppearance = gpbGensenMuShikyuOutput_HeaderAppearance
        Me.gpbGensenMuShikyuOutput.Location = New System.Drawing.Point(194, 473)
        Me.gpbGensenMuShikyuOutput.Name = "gpbGensenMuShikyuOutput"
        Me.gpbGensenMuShikyuOutput.Size = New System.Drawing.Size(292, 42)
        Me.gpbGensenMuShikyuOutput.TabIndex = 105
        Me.gpbGensenMuShikyuOutput.Text = "支給が無い社員の出力"
        '
        'optGensenMuShikyuOutputKbn1
        '
        Me.optGensenMuShikyuOutputKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenMuShikyuOutputKbn1.Location = New System.Drawing.Point(24, 21)
        Me.optGensenMuShikyuOutputKbn1.Name = "optGensenMuShikyuOutputKbn1"
        Me.optGensenMuShikyuOutputKbn1.Size = New System.Drawing.Size(64, 16)
        Me.optGensenMuShikyuOutputKbn1.TabIndex = 0
        Me.optGensenMuShikyuOutputKbn1.Text = "する"
        '
        'optGensenMuShikyuOutputKbn0
        '
        Me.optGensenMuShikyuOutputKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenMuShikyuOutputKbn0.Location = New System.Drawing.Point(104, 21)
        Me.optGensenMuShikyuOutputKbn0.Name = "optGensenMuShikyuOutputKbn0"
        Me.optGensenMuShikyuOutputKbn0.Size = New System.Drawing.Size(88, 16)
        Me.optGensenMuShikyuOutputKbn0.TabIndex = 1
        Me.optGensenMuShikyuOutputKbn0.Text = "しない"
        '
        'gpbGensenFuyoKomokuOutput
        '
        Me.gpbGensenFuyoKomokuOutput.Controls.Add(Me.optGensenFuyoKomokuOutputKbn1)
        Me.gpbGensenFuyoKomokuOutput.Controls.Add(Me.optGensenFuyoKomokuOutputKbn0)
        Me.gpbGensenFuyoKomokuOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenFuyoKomokuOutput_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenFuyoKomokuOutput.HeaderAppearance = gpbGensenFuyoKomokuOutput_HeaderAppearance
        Me.gpbGensenFuyoKomokuOutput.Location = New System.Drawing.Point(194, 426)
        Me.gpbGensenFuyoKomokuOutput.Name = "gpbGensenFuyoKomokuOutput"
        Me.gpbGensenFuyoKomokuOutput.Size = New System.Drawing.Size(292, 42)
        Me.gpbGensenFuyoKomokuOutput.TabIndex = 103
        Me.gpbGensenFuyoKomokuOutput.Text = "年調不要者の記載不要項目の出力"
        '
        'optGensenFuyoKomokuOutputKbn1
        '
        Me.optGensenFuyoKomokuOutputKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenFuyoKomokuOutputKbn1.Location = New System.Drawing.Point(24, 21)
        Me.optGensenFuyoKomokuOutputKbn1.Name = "optGensenFuyoKomokuOutputKbn1"
        Me.optGensenFuyoKomokuOutputKbn1.Size = New System.Drawing.Size(56, 16)
        Me.optGensenFuyoKomokuOutputKbn1.TabIndex = 1
        Me.optGensenFuyoKomokuOutputKbn1.TabStop = True
        Me.optGensenFuyoKomokuOutputKbn1.Text = "する"
        '
        'optGensenFuyoKomokuOutputKbn0
        '
        Me.optGensenFuyoKomokuOutputKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenFuyoKomokuOutputKbn0.Location = New System.Drawing.Point(104, 21)
        Me.optGensenFuyoKomokuOutputKbn0.Name = "optGensenFuyoKomokuOutputKbn0"
        Me.optGensenFuyoKomokuOutputKbn0.Size = New System.Drawing.Size(80, 16)
        Me.optGensenFuyoKomokuOutputKbn0.TabIndex = 2
        Me.optGensenFuyoKomokuOutputKbn0.Text = "しない"
        '
        'gpbGensenHokoku
        '
        Me.gpbGensenHokoku.Controls.Add(Me.lblGensenHokokuKbn0)
        Me.gpbGensenHokoku.Controls.Add(Me.lblGensenHokokuKbn1)
        Me.gpbGensenHokoku.Controls.Add(Me.picGensenHokokuKbn1)
        Me.gpbGensenHokoku.Controls.Add(Me.picGensenHokokuKbn0)
        Me.gpbGensenHokoku.Controls.Add(Me.optGensenHokokuKbn0)
        Me.gpbGensenHokoku.Controls.Add(Me.optGensenHokokuKbn1)
        Me.gpbGensenHokoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenHokoku_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenHokoku.HeaderAppearance = gpbGensenHokoku_HeaderAppearance
        Me.gpbGensenHokoku.Location = New System.Drawing.Point(5, 200)
        Me.gpbGensenHokoku.Name = "gpbGensenHokoku"
        Me.gpbGensenHokoku.Size = New System.Drawing.Size(481, 164)
        Me.gpbGensenHokoku.TabIndex = 100
        Me.gpbGensenHokoku.Text = "出力形式"
        '
        'lblGensenHokokuKbn0
        '
        lblGensenHokokuKbn0_Appearance.TextVAlignAsString = "Middle"
        Me.lblGensenHokokuKbn0.Appearance = lblGensenHokokuKbn0_Appearance
        Me.lblGensenHokokuKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenHokokuKbn0.Location = New System.Drawing.Point(185, 36)
        Me.lblGensenHokokuKbn0.Name = "lblGensenHokokuKbn0"
        Me.lblGensenHokokuKbn0.Size = New System.Drawing.Size(66, 19)
        Me.lblGensenHokokuKbn0.TabIndex = 96
        Me.lblGensenHokokuKbn0.Text = "（2人分）"
        '
        'lblGensenHokokuKbn1
        '
        lblGensenHokokuKbn1_Appearance.TextVAlignAsString = "Middle"
        Me.lblGensenHokokuKbn1.Appearance = lblGensenHokokuKbn1_Appearance
        Me.lblGensenHokokuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenHokokuKbn1.Location = New System.Drawing.Point(51, 36)
        Me.lblGensenHokokuKbn1.Name = "lblGensenHokokuKbn1"
        Me.lblGensenHokokuKbn1.Size = New System.Drawing.Size(66, 16)
        Me.lblGensenHokokuKbn1.TabIndex = 95
        Me.lblGensenHokokuKbn1.Text = "（1人分）"
        '
        'picGensenHokokuKbn1
        '
        Me.picGensenHokokuKbn1.BorderShadowColor = System.Drawing.Color.Empty
        Me.picGensenHokokuKbn1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.picGensenHokokuKbn1.Image = CType(resources.GetObject("picGensenHokokuKbn1.Image"), System.Drawing.Image)
        Me.picGensenHokokuKbn1.Location = New System.Drawing.Point(29, 60)
        Me.picGensenHokokuKbn1.Name = "picGensenHokokuKbn1"
        Me.picGensenHokokuKbn1.Size = New System.Drawing.Size(108, 80)
        Me.picGensenHokokuKbn1.TabIndex = 93
        '
        'picGensenHokokuKbn0
        '
        Me.picGensenHokokuKbn0.BorderShadowColor = System.Drawing.Color.Empty
        Me.picGensenHokokuKbn0.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.picGensenHokokuKbn0.Image = CType(resources.GetObject("picGensenHokokuKbn0.Image"), System.Drawing.Image)
        Me.picGensenHokokuKbn0.Location = New System.Drawing.Point(165, 60)
        Me.picGensenHokokuKbn0.Name = "picGensenHokokuKbn0"
        Me.picGensenHokokuKbn0.Size = New System.Drawing.Size(108, 80)
        Me.picGensenHokokuKbn0.TabIndex = 92
        '
        'optGensenHokokuKbn0
        '
        Me.optGensenHokokuKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenHokokuKbn0.Location = New System.Drawing.Point(161, 18)
        Me.optGensenHokokuKbn0.Name = "optGensenHokokuKbn0"
        Me.optGensenHokokuKbn0.Size = New System.Drawing.Size(112, 18)
        Me.optGensenHokokuKbn0.TabIndex = 1
        Me.optGensenHokokuKbn0.Text = "受給者交付用"
        Me.optGensenHokokuKbn0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'optGensenHokokuKbn1
        '
        Me.optGensenHokokuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenHokokuKbn1.Location = New System.Drawing.Point(27, 18)
        Me.optGensenHokokuKbn1.Name = "optGensenHokokuKbn1"
        Me.optGensenHokokuKbn1.Size = New System.Drawing.Size(112, 18)
        Me.optGensenHokokuKbn1.TabIndex = 0
        Me.optGensenHokokuKbn1.Text = "受給者交付用"
        '
        'gpbGensenOutputJun
        '
        Me.gpbGensenOutputJun.Controls.Add(Me.optGensenOutputJunKbn0)
        Me.gpbGensenOutputJun.Controls.Add(Me.optGensenOutputJunKbn1)
        Me.gpbGensenOutputJun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenOutputJun_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenOutputJun.HeaderAppearance = gpbGensenOutputJun_HeaderAppearance
        Me.gpbGensenOutputJun.Location = New System.Drawing.Point(5, 363)
        Me.gpbGensenOutputJun.Name = "gpbGensenOutputJun"
        Me.gpbGensenOutputJun.Size = New System.Drawing.Size(481, 58)
        Me.gpbGensenOutputJun.TabIndex = 101
        Me.gpbGensenOutputJun.Text = "出力順序"
        '
        'optGensenOutputJunKbn0
        '
        Me.optGensenOutputJunKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenOutputJunKbn0.Location = New System.Drawing.Point(24, 18)
        Me.optGensenOutputJunKbn0.Name = "optGensenOutputJunKbn0"
        Me.optGensenOutputJunKbn0.Size = New System.Drawing.Size(168, 18)
        Me.optGensenOutputJunKbn0.TabIndex = 1
        Me.optGensenOutputJunKbn0.TabStop = True
        Me.optGensenOutputJunKbn0.Text = "部課・社員コード順"
        '
        'optGensenOutputJunKbn1
        '
        Me.optGensenOutputJunKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenOutputJunKbn1.Location = New System.Drawing.Point(24, 36)
        Me.optGensenOutputJunKbn1.Name = "optGensenOutputJunKbn1"
        Me.optGensenOutputJunKbn1.Size = New System.Drawing.Size(264, 18)
        Me.optGensenOutputJunKbn1.TabIndex = 2
        Me.optGensenOutputJunKbn1.Text = "社員コード順"
        '
        'gpbGensenJukyushaNumber
        '
        Me.gpbGensenJukyushaNumber.Controls.Add(Me.optGensenJukyushaNumberKbn1)
        Me.gpbGensenJukyushaNumber.Controls.Add(Me.optGensenJukyushaNumberKbn0)
        Me.gpbGensenJukyushaNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenJukyushaNumber_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenJukyushaNumber.HeaderAppearance = gpbGensenJukyushaNumber_HeaderAppearance
        Me.gpbGensenJukyushaNumber.Location = New System.Drawing.Point(5, 473)
        Me.gpbGensenJukyushaNumber.Name = "gpbGensenJukyushaNumber"
        Me.gpbGensenJukyushaNumber.Size = New System.Drawing.Size(186, 42)
        Me.gpbGensenJukyushaNumber.TabIndex = 104
        Me.gpbGensenJukyushaNumber.Text = "受給者番号出力"
        '
        'optGensenJukyushaNumberKbn1
        '
        Me.optGensenJukyushaNumberKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenJukyushaNumberKbn1.Location = New System.Drawing.Point(24, 21)
        Me.optGensenJukyushaNumberKbn1.Name = "optGensenJukyushaNumberKbn1"
        Me.optGensenJukyushaNumberKbn1.Size = New System.Drawing.Size(64, 16)
        Me.optGensenJukyushaNumberKbn1.TabIndex = 16
        Me.optGensenJukyushaNumberKbn1.TabStop = True
        Me.optGensenJukyushaNumberKbn1.Text = "する"
        '
        'optGensenJukyushaNumberKbn0
        '
        Me.optGensenJukyushaNumberKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenJukyushaNumberKbn0.Location = New System.Drawing.Point(104, 21)
        Me.optGensenJukyushaNumberKbn0.Name = "optGensenJukyushaNumberKbn0"
        Me.optGensenJukyushaNumberKbn0.Size = New System.Drawing.Size(74, 16)
        Me.optGensenJukyushaNumberKbn0.TabIndex = 17
        Me.optGensenJukyushaNumberKbn0.Text = "しない"
        '
        'gpbGensenShiharaiKafusoku
        '
        Me.gpbGensenShiharaiKafusoku.Controls.Add(Me.optGensenShiharaiKafusokuKbn1)
        Me.gpbGensenShiharaiKafusoku.Controls.Add(Me.optGensenShiharaiKafusokuKbn0)
        Me.gpbGensenShiharaiKafusoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbGensenShiharaiKafusoku_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbGensenShiharaiKafusoku.HeaderAppearance = gpbGensenShiharaiKafusoku_HeaderAppearance
        Me.gpbGensenShiharaiKafusoku.Location = New System.Drawing.Point(5, 426)
        Me.gpbGensenShiharaiKafusoku.Name = "gpbGensenShiharaiKafusoku"
        Me.gpbGensenShiharaiKafusoku.Size = New System.Drawing.Size(186, 42)
        Me.gpbGensenShiharaiKafusoku.TabIndex = 102
        Me.gpbGensenShiharaiKafusoku.Text = "過不足出力"
        '
        'optGensenShiharaiKafusokuKbn1
        '
        Me.optGensenShiharaiKafusokuKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenShiharaiKafusokuKbn1.Location = New System.Drawing.Point(24, 21)
        Me.optGensenShiharaiKafusokuKbn1.Name = "optGensenShiharaiKafusokuKbn1"
        Me.optGensenShiharaiKafusokuKbn1.Size = New System.Drawing.Size(56, 16)
        Me.optGensenShiharaiKafusokuKbn1.TabIndex = 1
        Me.optGensenShiharaiKafusokuKbn1.TabStop = True
        Me.optGensenShiharaiKafusokuKbn1.Text = "する"
        '
        'optGensenShiharaiKafusokuKbn0
        '
        Me.optGensenShiharaiKafusokuKbn0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optGensenShiharaiKafusokuKbn0.Location = New System.Drawing.Point(104, 21)
        Me.optGensenShiharaiKafusokuKbn0.Name = "optGensenShiharaiKafusokuKbn0"
        Me.optGensenShiharaiKafusokuKbn0.Size = New System.Drawing.Size(80, 16)
        Me.optGensenShiharaiKafusokuKbn0.TabIndex = 2
        Me.optGensenShiharaiKafusokuKbn0.Text = "しない"
        '
        'gpbKokaiDate
        '
        Me.gpbKokaiDate.Controls.Add(Me.txtKokaiDate)
        Me.gpbKokaiDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbKokaiDate_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbKokaiDate.HeaderAppearance = gpbKokaiDate_HeaderAppearance
        Me.gpbKokaiDate.Location = New System.Drawing.Point(5, 572)
        Me.gpbKokaiDate.Name = "gpbKokaiDate"
        Me.gpbKokaiDate.Size = New System.Drawing.Size(481, 50)
        Me.gpbKokaiDate.TabIndex = 107
        Me.gpbKokaiDate.Text = "公開日"
        '
        'txtKokaiDate
        '
        Me.txtKokaiDate.Day = 0
        Me.txtKokaiDate.DefaultValue = New Date(CType(0, Long))
        Me.txtKokaiDate.Era = ""
        Me.txtKokaiDate.EraNumber = 0
        Me.txtKokaiDate.Location = New System.Drawing.Point(24, 22)
        Me.txtKokaiDate.Month = 0
        Me.txtKokaiDate.Name = "txtKokaiDate"
        Me.txtKokaiDate.Size = New System.Drawing.Size(192, 20)
        Me.txtKokaiDate.TabIndex = 0
        Me.txtKokaiDate.Value = New Date(CType(0, Long))
        Me.txtKokaiDate.Year = 0
        '
        'gpbInyoKbn
        '
        Me.gpbInyoKbn.Controls.Add(Me.cboGensenNameInyoKbn)
        Me.gpbInyoKbn.Controls.Add(Me.cboGensenAddressInyoKbn)
        Me.gpbInyoKbn.Controls.Add(Me.lblGensenNameInyoKbn)
        Me.gpbInyoKbn.Controls.Add(Me.lblGensenAddressInyoKbn)
        Me.gpbInyoKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        gpbInyoKbn_HeaderAppearance.ForeColor = System.Drawing.Color.Blue
        Me.gpbInyoKbn.HeaderAppearance = gpbInyoKbn_HeaderAppearance
        Me.gpbInyoKbn.Location = New System.Drawing.Point(5, 520)
        Me.gpbInyoKbn.Name = "gpbInyoKbn"
        Me.gpbInyoKbn.Size = New System.Drawing.Size(481, 50)
        Me.gpbInyoKbn.TabIndex = 106
        Me.gpbInyoKbn.Text = "出力する住所・氏名（顧問先情報からの引用）"
        '
        'cboGensenNameInyoKbn
        '
        Me.cboGensenNameInyoKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboGensenNameInyoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGensenNameInyoKbn.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboGensenNameInyoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "顧問先名", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "屋号・雅号", Nothing, "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "納税者名", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "屋号＋納税者名", Nothing, "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboGensenNameInyoKbn.Location = New System.Drawing.Point(286, 22)
        Me.cboGensenNameInyoKbn.Name = "cboGensenNameInyoKbn"
        Me.cboGensenNameInyoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboGensenNameInyoKbn.Size = New System.Drawing.Size(140, 20)
        Me.cboGensenNameInyoKbn.TabIndex = 1
        Me.cboGensenNameInyoKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboGensenNameInyoKbn.Value = ""
        '
        'cboGensenAddressInyoKbn
        '
        Me.cboGensenAddressInyoKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboGensenAddressInyoKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGensenAddressInyoKbn.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cboGensenAddressInyoKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "事業所所在地", Nothing, "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "納税者住所", Nothing, "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, Nothing, True)})
        Me.cboGensenAddressInyoKbn.Location = New System.Drawing.Point(70, 22)
        Me.cboGensenAddressInyoKbn.Name = "cboGensenAddressInyoKbn"
        Me.cboGensenAddressInyoKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1, GrapeCity.Win.Input.KeyActions), CType(2, GrapeCity.Win.Input.KeyActions)})
        Me.cboGensenAddressInyoKbn.Size = New System.Drawing.Size(132, 20)
        Me.cboGensenAddressInyoKbn.TabIndex = 0
        Me.cboGensenAddressInyoKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboGensenAddressInyoKbn.Value = ""
        '
        'lblGensenNameInyoKbn
        '
        lblGensenNameInyoKbn_Appearance.TextVAlignAsString = "Middle"
        Me.lblGensenNameInyoKbn.Appearance = lblGensenNameInyoKbn_Appearance
        Me.lblGensenNameInyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenNameInyoKbn.Location = New System.Drawing.Point(240, 22)
        Me.lblGensenNameInyoKbn.Name = "lblGensenNameInyoKbn"
        Me.lblGensenNameInyoKbn.Size = New System.Drawing.Size(44, 20)
        Me.lblGensenNameInyoKbn.TabIndex = 3
        Me.lblGensenNameInyoKbn.Text = "氏名："
        '
        'lblGensenAddressInyoKbn
        '
        lblGensenAddressInyoKbn_Appearance.TextVAlignAsString = "Middle"
        Me.lblGensenAddressInyoKbn.Appearance = lblGensenAddressInyoKbn_Appearance
        Me.lblGensenAddressInyoKbn.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblGensenAddressInyoKbn.Location = New System.Drawing.Point(24, 22)
        Me.lblGensenAddressInyoKbn.Name = "lblGensenAddressInyoKbn"
        Me.lblGensenAddressInyoKbn.Size = New System.Drawing.Size(44, 20)
        Me.lblGensenAddressInyoKbn.TabIndex = 2
        Me.lblGensenAddressInyoKbn.Text = "住所："
        '
        'frmNkyGensenOutput
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 696)
        Me.Controls.Add(Me.gpbInyoKbn)
        Me.Controls.Add(Me.gpbKokaiDate)
        Me.Controls.Add(Me.gpbGensenMuShikyuOutput)
        Me.Controls.Add(Me.gpbGensenFuyoKomokuOutput)
        Me.Controls.Add(Me.gpbGensenHokoku)
        Me.Controls.Add(Me.gpbGensenOutputJun)
        Me.Controls.Add(Me.gpbGensenJukyushaNumber)
        Me.Controls.Add(Me.gpbGensenShiharaiKafusoku)
        Me.Controls.Add(Me.pnlCloudKyuyoHeader)
        Me.GroupCode = New String() {"NkyGensen"}
        Me.IsPersonalInfoOutput = True
        Me.Name = "frmNkyGensenOutput"
        Me.OutputOrderDirection = Jalnorex.Ixvorio.Framework.Report.Engine.frmFwkPrintShijiBase.Direction.Right
        Me.Text = "給与所得の源泉徴収票出力"
        Me.Controls.SetChildIndex(Me.pnlMyNumber, 0)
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
        Me.Controls.SetChildIndex(Me.gpbGensenShiharaiKafusoku, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenJukyushaNumber, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenOutputJun, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenHokoku, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenFuyoKomokuOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbGensenMuShikyuOutput, 0)
        Me.Controls.SetChildIndex(Me.gpbKokaiDate, 0)
        Me.Controls.SetChildIndex(Me.gpbInyoKbn, 0)
        Me.pnlOutputShurui.ResumeLayout(False)
        Me.pnlPrintShurui.ResumeLayout(False)
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuplex.ResumeLayout(False)
        Me.JalnorexPanel1.ResumeLayout(False)
        Me.pnlMyNumber.ResumeLayout(False)
        Me.pnlCloudKyuyoHeader.ResumeLayout(False)
        CType(Me.gpbCloudKaishaInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCloudKaishaInfo.ResumeLayout(False)
        CType(Me.gpbGensenMuShikyuOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenMuShikyuOutput.ResumeLayout(False)
        CType(Me.gpbGensenFuyoKomokuOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenFuyoKomokuOutput.ResumeLayout(False)
        CType(Me.gpbGensenHokoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenHokoku.ResumeLayout(False)
        CType(Me.gpbGensenOutputJun, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenOutputJun.ResumeLayout(False)
        CType(Me.gpbGensenJukyushaNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenJukyushaNumber.ResumeLayout(False)
        CType(Me.gpbGensenShiharaiKafusoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbGensenShiharaiKafusoku.ResumeLayout(False)
        CType(Me.gpbKokaiDate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKokaiDate.ResumeLayout(False)
        CType(Me.gpbInyoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbInyoKbn.ResumeLayout(False)
        CType(Me.cboGensenNameInyoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboGensenAddressInyoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents pnlCloudKyuyoHeader As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents gpbCloudKaishaInfo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents picCloudKyuyo As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents lblCloudShainsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudShainsuTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblCloudKaishaNameTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbGensenMuShikyuOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optGensenMuShikyuOutputKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenMuShikyuOutputKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbGensenFuyoKomokuOutput As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optGensenFuyoKomokuOutputKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenFuyoKomokuOutputKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbGensenHokoku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents lblGensenHokokuKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGensenHokokuKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents picGensenHokokuKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents picGensenHokokuKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexPictureBox
    Friend WithEvents optGensenHokokuKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenHokokuKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbGensenOutputJun As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optGensenOutputJunKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenOutputJunKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbGensenJukyushaNumber As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optGensenJukyushaNumberKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenJukyushaNumberKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbGensenShiharaiKafusoku As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents optGensenShiharaiKafusokuKbn1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optGensenShiharaiKafusokuKbn0 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents gpbKokaiDate As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtKokaiDate As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents gpbInyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents cboGensenAddressInyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboGensenNameInyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblGensenNameInyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblGensenAddressInyoKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

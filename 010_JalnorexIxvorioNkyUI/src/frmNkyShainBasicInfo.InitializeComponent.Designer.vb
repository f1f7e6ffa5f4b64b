Partial Class frmNkyShainBasicInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainBasicInfo))
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbKihon = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtChristianEraBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor5()
        Me.lblColonMyNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblMyNumberStatus = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnShainMyNumberClear = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.btnShainMyNumberInput = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.lblMyNumber = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnAddressSearch = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.txtTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexTelEditor()
        Me.lblColon11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.btnZipCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexButton()
        Me.txtBukaCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtJigyoshoCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtAddress2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtAddress1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtZipCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit()
        Me.txtBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtYakushokuID = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtYakushokuName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShainNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblBukaMei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblJigyoshoName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTel = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblZipCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBirthday = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblYakushokuID = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblSeibetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainNameFurigana = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainMei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblBiko = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtBiko = New Jalnorex.Ixvorio.Framework.UI.JalnorexMultiLineTextBox()
        Me.lblColon2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optSeibetsuGroup = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optSeibetsu2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optSeibetsu1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.chkBirthdayInputKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.optShainSentaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.gpbStatus = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblShortTimeWork = New Jalnorex.Ixvorio.Framework.UI.JalnorexLinkLabel()
        Me.chkShortTimeWork = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.lblColon19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.cboShainStatus = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.cboShiharaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor()
        Me.txtKyushokuEndYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtKyushokuStartYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtTaishokuYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.txtShikyuKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtShikyuKbnName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtKoyouKbnID = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtKoyouKbnName = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtNyushaYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2()
        Me.lblKyushokuEndYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKyushokuStartYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblTaishokuYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblNyushaYmd = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShainStatus = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShiharaiKbn = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblShikyuKbnName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblKoyouKbnName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblColon12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.gpbOther = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.txtFreeKomokuName5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFreeKomokuName4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFreeKomokuName3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFreeKomokuName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFreeKomokuName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.txtFreeKomokuGuide5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFreeKomokuGuide4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFreeKomokuGuide3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFreeKomokuGuide2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.txtFreeKomokuGuide1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
        Me.lblFreeMidashiName5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFreeMidashiName4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFreeMidashiName3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFreeMidashiName2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.lblFreeMidashiName1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbShainSentaku = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.optShainSentaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.optShainSentaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton()
        Me.lblTeiseiMode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.gpbTsudoi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.lblTsudoiRiyoshaIDColon = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.txtTsudoiRiyoshaID = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
        Me.lblTsudoiRiyoshaID = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
        Me.chkCloudKyuyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.JalnorexCheckEditor1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        Me.JalnorexGroupBox1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
        Me.JalnorexCheckEditor2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor()
        CType(Me.gpbKihon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKihon.SuspendLayout()
        CType(Me.txtBukaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBukaName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJigyoshoCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakushokuID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtYakushokuName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainNameFurigana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSeibetsuGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.optSeibetsuGroup.SuspendLayout()
        CType(Me.chkBirthdayInputKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbStatus.SuspendLayout()
        CType(Me.chkShortTimeWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShainStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShiharaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuKbnID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShikyuKbnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyouKbnID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKoyouKbnName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbOther, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbOther.SuspendLayout()
        CType(Me.txtFreeKomokuName5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuName4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuName3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuGuide5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuGuide4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuGuide3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuGuide2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFreeKomokuGuide1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShainSentaku.SuspendLayout()
        CType(Me.gpbTsudoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbTsudoi.SuspendLayout()
        CType(Me.txtTsudoiRiyoshaID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCloudKyuyo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.JalnorexCheckEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.btnAffirmation.ExecuteEnterClick = False
        Me.btnAffirmation.MoveShiftEnter = True
        Me.btnAffirmation.TabIndex = 9
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance11
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 0)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(64, 24)
        Me.lblMainTitle.TabIndex = 0
        Me.lblMainTitle.Text = "基本情報"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance13
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(33, 24)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1
        Me.lblShainCode.Text = "社員コード"
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance49
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 24)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 2
        Me.lblColon1.Text = "："
        Me.gpbKihon.Controls.Add(Me.txtChristianEraBirthday)
        Me.gpbKihon.Controls.Add(Me.lblColonMyNumber)
        Me.gpbKihon.Controls.Add(Me.lblMyNumberStatus)
        Me.gpbKihon.Controls.Add(Me.btnShainMyNumberClear)
        Me.gpbKihon.Controls.Add(Me.btnShainMyNumberInput)
        Me.gpbKihon.Controls.Add(Me.lblMyNumber)
        Me.gpbKihon.Controls.Add(Me.btnAddressSearch)
        Me.gpbKihon.Controls.Add(Me.txtTel)
        Me.gpbKihon.Controls.Add(Me.lblColon11)
        Me.gpbKihon.Controls.Add(Me.lblColon10)
        Me.gpbKihon.Controls.Add(Me.lblColon9)
        Me.gpbKihon.Controls.Add(Me.lblColon8)
        Me.gpbKihon.Controls.Add(Me.lblColon7)
        Me.gpbKihon.Controls.Add(Me.lblColon6)
        Me.gpbKihon.Controls.Add(Me.lblColon5)
        Me.gpbKihon.Controls.Add(Me.lblColon4)
        Me.gpbKihon.Controls.Add(Me.lblColon3)
        Me.gpbKihon.Controls.Add(Me.btnZipCode)
        Me.gpbKihon.Controls.Add(Me.txtBukaCode)
        Me.gpbKihon.Controls.Add(Me.txtBukaName)
        Me.gpbKihon.Controls.Add(Me.txtJigyoshoCode)
        Me.gpbKihon.Controls.Add(Me.txtJigyoshoName)
        Me.gpbKihon.Controls.Add(Me.txtAddress2)
        Me.gpbKihon.Controls.Add(Me.txtAddress1)
        Me.gpbKihon.Controls.Add(Me.txtZipCode)
        Me.gpbKihon.Controls.Add(Me.txtBirthday)
        Me.gpbKihon.Controls.Add(Me.txtYakushokuID)
        Me.gpbKihon.Controls.Add(Me.txtYakushokuName)
        Me.gpbKihon.Controls.Add(Me.txtShainNameFurigana)
        Me.gpbKihon.Controls.Add(Me.txtShainName)
        Me.gpbKihon.Controls.Add(Me.lblBukaMei)
        Me.gpbKihon.Controls.Add(Me.lblJigyoshoName)
        Me.gpbKihon.Controls.Add(Me.lblTel)
        Me.gpbKihon.Controls.Add(Me.lblZipCode)
        Me.gpbKihon.Controls.Add(Me.lblBirthday)
        Me.gpbKihon.Controls.Add(Me.lblYakushokuID)
        Me.gpbKihon.Controls.Add(Me.lblSeibetsu)
        Me.gpbKihon.Controls.Add(Me.lblShainNameFurigana)
        Me.gpbKihon.Controls.Add(Me.lblShainMei)
        Me.gpbKihon.Controls.Add(Me.lblBiko)
        Me.gpbKihon.Controls.Add(Me.txtBiko)
        Me.gpbKihon.Controls.Add(Me.lblColon2)
        Me.gpbKihon.Controls.Add(Me.optSeibetsuGroup)
        Me.gpbKihon.Controls.Add(Me.chkBirthdayInputKbn)
        Me.gpbKihon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance43.ForeColor = System.Drawing.Color.Blue
        Me.gpbKihon.HeaderAppearance = Appearance43
        Me.gpbKihon.Location = New System.Drawing.Point(32, 68)
        Me.gpbKihon.Name = "gpbKihon"
        Me.gpbKihon.Size = New System.Drawing.Size(448, 376)
        Me.gpbKihon.TabIndex = 5
        Me.gpbKihon.Text = "基本情報"
        Me.txtChristianEraBirthday.Day = 0
        Me.txtChristianEraBirthday.DefaultValue = New Date(CType(0, Long))
        Me.txtChristianEraBirthday.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtChristianEraBirthday.Location = New System.Drawing.Point(228, 144)
        Me.txtChristianEraBirthday.Month = 0
        Me.txtChristianEraBirthday.Name = "txtChristianEraBirthday"
        Me.txtChristianEraBirthday.Size = New System.Drawing.Size(153, 24)
        Me.txtChristianEraBirthday.TabIndex = 20
        Me.txtChristianEraBirthday.Value = New Date(CType(0, Long))
        Me.txtChristianEraBirthday.Visible = False
        Me.txtChristianEraBirthday.Year = 0
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblColonMyNumber.Appearance = Appearance52
        Me.lblColonMyNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColonMyNumber.JustifyFull = True
        Me.lblColonMyNumber.Location = New System.Drawing.Point(96, 66)
        Me.lblColonMyNumber.Name = "lblColonMyNumber"
        Me.lblColonMyNumber.Size = New System.Drawing.Size(16, 24)
        Me.lblColonMyNumber.TabIndex = 7
        Me.lblColonMyNumber.Text = "："
        Appearance64.BackColor = System.Drawing.Color.Pink
        Appearance64.TextHAlignAsString = "Center"
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblMyNumberStatus.Appearance = Appearance64
        Me.lblMyNumberStatus.Location = New System.Drawing.Point(112, 66)
        Me.lblMyNumberStatus.Name = "lblMyNumberStatus"
        Me.lblMyNumberStatus.Size = New System.Drawing.Size(58, 24)
        Me.lblMyNumberStatus.TabIndex = 8
        Me.lblMyNumberStatus.Text = "未入力"
        Me.btnShainMyNumberClear.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShainMyNumberClear.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShainMyNumberClear.Location = New System.Drawing.Point(222, 65)
        Me.btnShainMyNumberClear.Name = "btnShainMyNumberClear"
        Me.btnShainMyNumberClear.Size = New System.Drawing.Size(48, 24)
        Me.btnShainMyNumberClear.TabIndex = 10
        Me.btnShainMyNumberClear.Text = "クリア"
        Me.btnShainMyNumberClear.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnShainMyNumberInput.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnShainMyNumberInput.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShainMyNumberInput.Location = New System.Drawing.Point(172, 65)
        Me.btnShainMyNumberInput.Name = "btnShainMyNumberInput"
        Me.btnShainMyNumberInput.Size = New System.Drawing.Size(48, 24)
        Me.btnShainMyNumberInput.TabIndex = 9
        Me.btnShainMyNumberInput.Text = "入力"
        Me.btnShainMyNumberInput.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblMyNumber.Appearance = Appearance48
        Me.lblMyNumber.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblMyNumber.JustifyFull = True
        Me.lblMyNumber.Location = New System.Drawing.Point(16, 66)
        Me.lblMyNumber.Name = "lblMyNumber"
        Me.lblMyNumber.Size = New System.Drawing.Size(72, 24)
        Me.lblMyNumber.TabIndex = 6
        Me.lblMyNumber.Text = "マイナンバー"
        Me.btnAddressSearch.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnAddressSearch.Location = New System.Drawing.Point(270, 171)
        Me.btnAddressSearch.Name = "btnAddressSearch"
        Me.btnAddressSearch.Size = New System.Drawing.Size(90, 24)
        Me.btnAddressSearch.TabIndex = 25
        Me.btnAddressSearch.TabStop = False
        Me.btnAddressSearch.Text = "住所から検索"
        Me.btnAddressSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.txtTel.IsOverWrite = False
        Me.txtTel.Location = New System.Drawing.Point(112, 249)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(167, 23)
        Me.txtTel.TabIndex = 30
        Me.txtTel.Tel = ""
        Me.txtTel.Tel1 = ""
        Me.txtTel.Tel2 = ""
        Me.txtTel.Tel3 = ""
        Me.txtTel.TelFont = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtTel.UseOverWrite = False
        Me.txtTel.Value = ""
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblColon11.Appearance = Appearance46
        Me.lblColon11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon11.JustifyFull = True
        Me.lblColon11.Location = New System.Drawing.Point(96, 329)
        Me.lblColon11.Name = "lblColon11"
        Me.lblColon11.Size = New System.Drawing.Size(16, 24)
        Me.lblColon11.TabIndex = 40
        Me.lblColon11.Text = "："
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblColon10.Appearance = Appearance47
        Me.lblColon10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon10.JustifyFull = True
        Me.lblColon10.Location = New System.Drawing.Point(96, 302)
        Me.lblColon10.Name = "lblColon10"
        Me.lblColon10.Size = New System.Drawing.Size(16, 24)
        Me.lblColon10.TabIndex = 36
        Me.lblColon10.Text = "："
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblColon9.Appearance = Appearance50
        Me.lblColon9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon9.JustifyFull = True
        Me.lblColon9.Location = New System.Drawing.Point(96, 275)
        Me.lblColon9.Name = "lblColon9"
        Me.lblColon9.Size = New System.Drawing.Size(16, 24)
        Me.lblColon9.TabIndex = 32
        Me.lblColon9.Text = "："
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblColon8.Appearance = Appearance51
        Me.lblColon8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon8.JustifyFull = True
        Me.lblColon8.Location = New System.Drawing.Point(96, 248)
        Me.lblColon8.Name = "lblColon8"
        Me.lblColon8.Size = New System.Drawing.Size(16, 24)
        Me.lblColon8.TabIndex = 29
        Me.lblColon8.Text = "："
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblColon7.Appearance = Appearance53
        Me.lblColon7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon7.JustifyFull = True
        Me.lblColon7.Location = New System.Drawing.Point(96, 171)
        Me.lblColon7.Name = "lblColon7"
        Me.lblColon7.Size = New System.Drawing.Size(16, 24)
        Me.lblColon7.TabIndex = 22
        Me.lblColon7.Text = "："
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblColon6.Appearance = Appearance54
        Me.lblColon6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon6.JustifyFull = True
        Me.lblColon6.Location = New System.Drawing.Point(96, 144)
        Me.lblColon6.Name = "lblColon6"
        Me.lblColon6.Size = New System.Drawing.Size(16, 24)
        Me.lblColon6.TabIndex = 19
        Me.lblColon6.Text = "："
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblColon5.Appearance = Appearance56
        Me.lblColon5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon5.JustifyFull = True
        Me.lblColon5.Location = New System.Drawing.Point(96, 116)
        Me.lblColon5.Name = "lblColon5"
        Me.lblColon5.Size = New System.Drawing.Size(16, 24)
        Me.lblColon5.TabIndex = 15
        Me.lblColon5.Text = "："
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance55
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(96, 91)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 12
        Me.lblColon4.Text = "："
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance45
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(96, 41)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 4
        Me.lblColon3.Text = "："
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnZipCode.Appearance = Appearance16
        Me.btnZipCode.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnZipCode.ExecuteEnterClick = False
        Me.btnZipCode.Location = New System.Drawing.Point(232, 171)
        Me.btnZipCode.Name = "btnZipCode"
        Me.btnZipCode.Size = New System.Drawing.Size(32, 24)
        Me.btnZipCode.TabIndex = 24
        Me.btnZipCode.TabStop = False
        Me.btnZipCode.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.txtBukaCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtBukaCode.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtBukaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBukaCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtBukaCode.Location = New System.Drawing.Point(112, 302)
        Me.txtBukaCode.Name = "txtBukaCode"
        Me.txtBukaCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtBukaCode.Size = New System.Drawing.Size(32, 24)
        Me.txtBukaCode.TabIndex = 37
        Me.txtBukaCode.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtBukaName.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtBukaName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtBukaName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtBukaName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtBukaName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBukaName.Location = New System.Drawing.Point(143, 302)
        Me.txtBukaName.Name = "txtBukaName"
        Me.txtBukaName.ReadOnly = True
        Me.txtBukaName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtBukaName.Size = New System.Drawing.Size(136, 24)
        Me.txtBukaName.TabIndex = 38
        Me.txtBukaName.TabStop = False
        Me.txtBukaName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtJigyoshoCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtJigyoshoCode.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoshoCode.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtJigyoshoCode.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtJigyoshoCode.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.txtJigyoshoCode.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##0", "", "", "-", "", "0", "")
        Me.txtJigyoshoCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJigyoshoCode.Format = New GrapeCity.Win.Input.NumberDisplayFormat("###", "", "", "-", "", "0", "")
        Me.txtJigyoshoCode.Location = New System.Drawing.Point(112, 275)
        Me.txtJigyoshoCode.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.txtJigyoshoCode.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtJigyoshoCode.Name = "txtJigyoshoCode"
        Me.txtJigyoshoCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJigyoshoCode.Size = New System.Drawing.Size(32, 24)
        Me.txtJigyoshoCode.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoCode.TabIndex = 33
        Me.txtJigyoshoCode.TextHAlign = CType(0, GrapeCity.Win.Input.AlignHorizontal)
        Me.txtJigyoshoCode.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtJigyoshoCode.Value = Nothing
        Me.txtJigyoshoName.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtJigyoshoName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtJigyoshoName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtJigyoshoName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtJigyoshoName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtJigyoshoName.Location = New System.Drawing.Point(143, 275)
        Me.txtJigyoshoName.Name = "txtJigyoshoName"
        Me.txtJigyoshoName.ReadOnly = True
        Me.txtJigyoshoName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtJigyoshoName.Size = New System.Drawing.Size(136, 24)
        Me.txtJigyoshoName.TabIndex = 34
        Me.txtJigyoshoName.TabStop = False
        Me.txtJigyoshoName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtAddress2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtAddress2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtAddress2.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress2.Location = New System.Drawing.Point(112, 221)
        Me.txtAddress2.MaxLength = 40
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtAddress2.Size = New System.Drawing.Size(328, 24)
        Me.txtAddress2.TabIndex = 27
        Me.txtAddress2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtAddress1.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtAddress1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtAddress1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtAddress1.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtAddress1.Location = New System.Drawing.Point(112, 198)
        Me.txtAddress1.MaxLength = 40
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtAddress1.Size = New System.Drawing.Size(328, 24)
        Me.txtAddress1.TabIndex = 26
        Me.txtAddress1.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtZipCode.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtZipCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtZipCode.Format = New GrapeCity.Win.Input.MaskFormat("\D{3}-\D{4}", "", "")
        Me.txtZipCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtZipCode.Location = New System.Drawing.Point(112, 171)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.PromptChar = " "c
        Me.txtZipCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtZipCode.Size = New System.Drawing.Size(112, 24)
        Me.txtZipCode.TabIndex = 23
        Me.txtZipCode.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtZipCode.Value = ""
        Me.txtBirthday.Day = 0
        Me.txtBirthday.DefaultValue = New Date(CType(0, Long))
        Me.txtBirthday.Era = ""
        Me.txtBirthday.EraNumber = 0
        Me.txtBirthday.EraRangeDate = New Date(CType(0, Long))
        Me.txtBirthday.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtBirthday.Location = New System.Drawing.Point(189, 144)
        Me.txtBirthday.Month = 0
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.Size = New System.Drawing.Size(192, 24)
        Me.txtBirthday.TabIndex = 20
        Me.txtBirthday.Value = New Date(CType(0, Long))
        Me.txtBirthday.Year = 0
        Me.txtYakushokuID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtYakushokuID.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakushokuID.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtYakushokuID.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtYakushokuID.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtYakushokuID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYakushokuID.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "", "")
        Me.txtYakushokuID.Location = New System.Drawing.Point(112, 116)
        Me.txtYakushokuID.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtYakushokuID.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtYakushokuID.Name = "txtYakushokuID"
        Me.txtYakushokuID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYakushokuID.Size = New System.Drawing.Size(24, 24)
        Me.txtYakushokuID.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuID.TabIndex = 16
        Me.txtYakushokuID.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtYakushokuID.Value = Nothing
        Me.txtYakushokuName.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtYakushokuName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtYakushokuName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtYakushokuName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtYakushokuName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtYakushokuName.Location = New System.Drawing.Point(135, 116)
        Me.txtYakushokuName.Name = "txtYakushokuName"
        Me.txtYakushokuName.ReadOnly = True
        Me.txtYakushokuName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtYakushokuName.Size = New System.Drawing.Size(170, 24)
        Me.txtYakushokuName.TabIndex = 17
        Me.txtYakushokuName.TabStop = False
        Me.txtYakushokuName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShainNameFurigana.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShainNameFurigana.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainNameFurigana.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainNameFurigana.Format = "H"
        Me.txtShainNameFurigana.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.txtShainNameFurigana.Location = New System.Drawing.Point(112, 40)
        Me.txtShainNameFurigana.MaxLength = 30
        Me.txtShainNameFurigana.Name = "txtShainNameFurigana"
        Me.txtShainNameFurigana.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainNameFurigana.Size = New System.Drawing.Size(248, 24)
        Me.txtShainNameFurigana.TabIndex = 5
        Me.txtShainNameFurigana.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShainName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShainName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainName.EqualizeLength = 14
        Me.txtShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainName.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShainName.IsSpaceAlign = True
        Me.txtShainName.Location = New System.Drawing.Point(112, 16)
        Me.txtShainName.MaxLength = 30
        Me.txtShainName.MenuEqualizeEnabled = True
        Me.txtShainName.Name = "txtShainName"
        Me.txtShainName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainName.Size = New System.Drawing.Size(248, 24)
        Me.txtShainName.TabIndex = 2
        Me.txtShainName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblBukaMei.Appearance = Appearance57
        Me.lblBukaMei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaMei.JustifyFull = True
        Me.lblBukaMei.Location = New System.Drawing.Point(16, 302)
        Me.lblBukaMei.Name = "lblBukaMei"
        Me.lblBukaMei.Size = New System.Drawing.Size(72, 24)
        Me.lblBukaMei.TabIndex = 35
        Me.lblBukaMei.Text = "部課"
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblJigyoshoName.Appearance = Appearance44
        Me.lblJigyoshoName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblJigyoshoName.JustifyFull = True
        Me.lblJigyoshoName.Location = New System.Drawing.Point(16, 275)
        Me.lblJigyoshoName.Name = "lblJigyoshoName"
        Me.lblJigyoshoName.Size = New System.Drawing.Size(72, 24)
        Me.lblJigyoshoName.TabIndex = 31
        Me.lblJigyoshoName.Text = "事業所"
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblTel.Appearance = Appearance60
        Me.lblTel.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTel.JustifyFull = True
        Me.lblTel.Location = New System.Drawing.Point(16, 248)
        Me.lblTel.Name = "lblTel"
        Me.lblTel.Size = New System.Drawing.Size(72, 24)
        Me.lblTel.TabIndex = 28
        Me.lblTel.Text = "電話番号"
        Appearance59.TextVAlignAsString = "Middle"
        Me.lblZipCode.Appearance = Appearance59
        Me.lblZipCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblZipCode.JustifyFull = True
        Me.lblZipCode.Location = New System.Drawing.Point(16, 171)
        Me.lblZipCode.Name = "lblZipCode"
        Me.lblZipCode.Size = New System.Drawing.Size(72, 24)
        Me.lblZipCode.TabIndex = 21
        Me.lblZipCode.Text = "住所"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblBirthday.Appearance = Appearance9
        Me.lblBirthday.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBirthday.JustifyFull = True
        Me.lblBirthday.Location = New System.Drawing.Point(16, 144)
        Me.lblBirthday.Name = "lblBirthday"
        Me.lblBirthday.Size = New System.Drawing.Size(72, 24)
        Me.lblBirthday.TabIndex = 18
        Me.lblBirthday.Text = "生年月日"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblYakushokuID.Appearance = Appearance6
        Me.lblYakushokuID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblYakushokuID.JustifyFull = True
        Me.lblYakushokuID.Location = New System.Drawing.Point(16, 116)
        Me.lblYakushokuID.Name = "lblYakushokuID"
        Me.lblYakushokuID.Size = New System.Drawing.Size(72, 24)
        Me.lblYakushokuID.TabIndex = 14
        Me.lblYakushokuID.Text = "役職"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblSeibetsu.Appearance = Appearance5
        Me.lblSeibetsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSeibetsu.JustifyFull = True
        Me.lblSeibetsu.Location = New System.Drawing.Point(16, 91)
        Me.lblSeibetsu.Name = "lblSeibetsu"
        Me.lblSeibetsu.Size = New System.Drawing.Size(72, 24)
        Me.lblSeibetsu.TabIndex = 11
        Me.lblSeibetsu.Text = "性別"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblShainNameFurigana.Appearance = Appearance3
        Me.lblShainNameFurigana.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainNameFurigana.JustifyFull = True
        Me.lblShainNameFurigana.Location = New System.Drawing.Point(16, 40)
        Me.lblShainNameFurigana.Name = "lblShainNameFurigana"
        Me.lblShainNameFurigana.Size = New System.Drawing.Size(72, 24)
        Me.lblShainNameFurigana.TabIndex = 3
        Me.lblShainNameFurigana.Text = "フリガナ"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblShainMei.Appearance = Appearance7
        Me.lblShainMei.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainMei.JustifyFull = True
        Me.lblShainMei.Location = New System.Drawing.Point(16, 15)
        Me.lblShainMei.Name = "lblShainMei"
        Me.lblShainMei.Size = New System.Drawing.Size(72, 24)
        Me.lblShainMei.TabIndex = 0
        Me.lblShainMei.Text = "社員名"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblBiko.Appearance = Appearance8
        Me.lblBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblBiko.JustifyFull = True
        Me.lblBiko.Location = New System.Drawing.Point(16, 329)
        Me.lblBiko.Name = "lblBiko"
        Me.lblBiko.Size = New System.Drawing.Size(72, 24)
        Me.lblBiko.TabIndex = 39
        Me.lblBiko.Text = "備考"
        Me.txtBiko.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtBiko.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBiko.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtBiko.ImeSentenceMode = CType(1, GrapeCity.Win.Input.ImeSentenceMode)
        Me.txtBiko.IsScaleChanging = False
        Me.txtBiko.Location = New System.Drawing.Point(112, 329)
        Me.txtBiko.MaxLength = 40
        Me.txtBiko.MaxRow = 2
        Me.txtBiko.Name = "txtBiko"
        Me.txtBiko.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection()
        Me.txtBiko.Size = New System.Drawing.Size(328, 40)
        Me.txtBiko.TabIndex = 41
        Me.txtBiko.TipInfo = New GrapeCity.Win.Input.TipInfo("", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, "", New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte)), False, System.Drawing.SystemColors.InfoText, System.Drawing.SystemColors.Info, CType(1, GrapeCity.Win.Input.IconType), 5000, False)
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance15
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(96, 16)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1
        Me.lblColon2.Text = "："
        Me.optSeibetsuGroup.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.optSeibetsuGroup.Controls.Add(Me.optSeibetsu2)
        Me.optSeibetsuGroup.Controls.Add(Me.optSeibetsu1)
        Appearance14.ForeColor = System.Drawing.Color.Blue
        Me.optSeibetsuGroup.HeaderAppearance = Appearance14
        Me.optSeibetsuGroup.Location = New System.Drawing.Point(112, 94)
        Me.optSeibetsuGroup.Name = "optSeibetsuGroup"
        Me.optSeibetsuGroup.Size = New System.Drawing.Size(152, 20)
        Me.optSeibetsuGroup.TabIndex = 13
        Me.optSeibetsu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSeibetsu2.Location = New System.Drawing.Point(72, -3)
        Me.optSeibetsu2.Name = "optSeibetsu2"
        Me.optSeibetsu2.Size = New System.Drawing.Size(72, 24)
        Me.optSeibetsu2.TabIndex = 1
        Me.optSeibetsu2.Text = "女"
        Me.optSeibetsu1.Checked = True
        Me.optSeibetsu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optSeibetsu1.Location = New System.Drawing.Point(8, -3)
        Me.optSeibetsu1.Name = "optSeibetsu1"
        Me.optSeibetsu1.Size = New System.Drawing.Size(56, 24)
        Me.optSeibetsu1.TabIndex = 0
        Me.optSeibetsu1.TabStop = True
        Me.optSeibetsu1.Text = "男"
        Me.chkBirthdayInputKbn.Location = New System.Drawing.Point(112, 146)
        Me.chkBirthdayInputKbn.Name = "chkBirthdayInputKbn"
        Me.chkBirthdayInputKbn.Size = New System.Drawing.Size(83, 20)
        Me.chkBirthdayInputKbn.TabIndex = 18
        Me.chkBirthdayInputKbn.Text = "西暦入力"
        Appearance82.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance82
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(192, 48)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(240, 24)
        Me.lblBukaName.TabIndex = 1649
        Appearance58.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance58
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(192, 24)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(240, 24)
        Me.lblShainName.TabIndex = 4
        Me.optShainSentaku1.Checked = True
        Me.optShainSentaku1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku1.Location = New System.Drawing.Point(16, 18)
        Me.optShainSentaku1.Name = "optShainSentaku1"
        Me.optShainSentaku1.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku1.TabIndex = 0
        Me.optShainSentaku1.TabStop = True
        Me.optShainSentaku1.Text = "全社員"
        Me.gpbStatus.Controls.Add(Me.lblShortTimeWork)
        Me.gpbStatus.Controls.Add(Me.chkShortTimeWork)
        Me.gpbStatus.Controls.Add(Me.lblColon19)
        Me.gpbStatus.Controls.Add(Me.lblColon18)
        Me.gpbStatus.Controls.Add(Me.lblColon17)
        Me.gpbStatus.Controls.Add(Me.lblColon16)
        Me.gpbStatus.Controls.Add(Me.lblColon15)
        Me.gpbStatus.Controls.Add(Me.lblColon14)
        Me.gpbStatus.Controls.Add(Me.lblColon13)
        Me.gpbStatus.Controls.Add(Me.cboShainStatus)
        Me.gpbStatus.Controls.Add(Me.cboShiharaiKbn)
        Me.gpbStatus.Controls.Add(Me.txtKyushokuEndYmd)
        Me.gpbStatus.Controls.Add(Me.txtKyushokuStartYmd)
        Me.gpbStatus.Controls.Add(Me.txtTaishokuYmd)
        Me.gpbStatus.Controls.Add(Me.txtShikyuKbnID)
        Me.gpbStatus.Controls.Add(Me.txtShikyuKbnName)
        Me.gpbStatus.Controls.Add(Me.txtKoyouKbnID)
        Me.gpbStatus.Controls.Add(Me.txtKoyouKbnName)
        Me.gpbStatus.Controls.Add(Me.txtNyushaYmd)
        Me.gpbStatus.Controls.Add(Me.lblKyushokuEndYmd)
        Me.gpbStatus.Controls.Add(Me.lblKyushokuStartYmd)
        Me.gpbStatus.Controls.Add(Me.lblTaishokuYmd)
        Me.gpbStatus.Controls.Add(Me.lblNyushaYmd)
        Me.gpbStatus.Controls.Add(Me.lblShainStatus)
        Me.gpbStatus.Controls.Add(Me.lblShiharaiKbn)
        Me.gpbStatus.Controls.Add(Me.lblShikyuKbnName)
        Me.gpbStatus.Controls.Add(Me.lblKoyouKbnName)
        Me.gpbStatus.Controls.Add(Me.lblColon12)
        Me.gpbStatus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance17.ForeColor = System.Drawing.Color.Blue
        Me.gpbStatus.HeaderAppearance = Appearance17
        Me.gpbStatus.Location = New System.Drawing.Point(488, 68)
        Me.gpbStatus.Name = "gpbStatus"
        Me.gpbStatus.Size = New System.Drawing.Size(352, 292)
        Me.gpbStatus.TabIndex = 7
        Me.gpbStatus.Text = "就業情報"
        Me.lblShortTimeWork.Location = New System.Drawing.Point(240, 50)
        Me.lblShortTimeWork.Name = "lblShortTimeWork"
        Me.lblShortTimeWork.Size = New System.Drawing.Size(106, 16)
        Me.lblShortTimeWork.TabIndex = 4
        Me.lblShortTimeWork.TabStop = True
        Me.lblShortTimeWork.Text = "短時間労働者とは"
        Me.chkShortTimeWork.Location = New System.Drawing.Point(241, 28)
        Me.chkShortTimeWork.Name = "chkShortTimeWork"
        Me.chkShortTimeWork.Size = New System.Drawing.Size(102, 20)
        Me.chkShortTimeWork.TabIndex = 3
        Me.chkShortTimeWork.Text = "短時間労働者"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblColon19.Appearance = Appearance18
        Me.lblColon19.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon19.JustifyFull = True
        Me.lblColon19.Location = New System.Drawing.Point(128, 248)
        Me.lblColon19.Name = "lblColon19"
        Me.lblColon19.Size = New System.Drawing.Size(16, 24)
        Me.lblColon19.TabIndex = 24
        Me.lblColon19.Text = "："
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblColon18.Appearance = Appearance19
        Me.lblColon18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon18.JustifyFull = True
        Me.lblColon18.Location = New System.Drawing.Point(128, 216)
        Me.lblColon18.Name = "lblColon18"
        Me.lblColon18.Size = New System.Drawing.Size(16, 24)
        Me.lblColon18.TabIndex = 21
        Me.lblColon18.Text = "："
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblColon17.Appearance = Appearance38
        Me.lblColon17.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon17.JustifyFull = True
        Me.lblColon17.Location = New System.Drawing.Point(128, 184)
        Me.lblColon17.Name = "lblColon17"
        Me.lblColon17.Size = New System.Drawing.Size(16, 24)
        Me.lblColon17.TabIndex = 18
        Me.lblColon17.Text = "："
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblColon16.Appearance = Appearance20
        Me.lblColon16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon16.JustifyFull = True
        Me.lblColon16.Location = New System.Drawing.Point(128, 152)
        Me.lblColon16.Name = "lblColon16"
        Me.lblColon16.Size = New System.Drawing.Size(16, 24)
        Me.lblColon16.TabIndex = 15
        Me.lblColon16.Text = "："
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblColon15.Appearance = Appearance21
        Me.lblColon15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon15.JustifyFull = True
        Me.lblColon15.Location = New System.Drawing.Point(128, 120)
        Me.lblColon15.Name = "lblColon15"
        Me.lblColon15.Size = New System.Drawing.Size(16, 24)
        Me.lblColon15.TabIndex = 12
        Me.lblColon15.Text = "："
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblColon14.Appearance = Appearance22
        Me.lblColon14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon14.JustifyFull = True
        Me.lblColon14.Location = New System.Drawing.Point(128, 88)
        Me.lblColon14.Name = "lblColon14"
        Me.lblColon14.Size = New System.Drawing.Size(16, 24)
        Me.lblColon14.TabIndex = 9
        Me.lblColon14.Text = "："
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblColon13.Appearance = Appearance23
        Me.lblColon13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon13.JustifyFull = True
        Me.lblColon13.Location = New System.Drawing.Point(128, 56)
        Me.lblColon13.Name = "lblColon13"
        Me.lblColon13.Size = New System.Drawing.Size(16, 24)
        Me.lblColon13.TabIndex = 5
        Me.lblColon13.Text = "："
        Me.cboShainStatus.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShainStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShainStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShainStatus.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShainStatus.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "休職（給与なし）", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "在職", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "退職", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "未就業", "", "0", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True)})
        Me.cboShainStatus.Location = New System.Drawing.Point(144, 120)
        Me.cboShainStatus.Name = "cboShainStatus"
        Me.cboShainStatus.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShainStatus.Size = New System.Drawing.Size(144, 24)
        Me.cboShainStatus.TabIndex = 13
        Me.cboShainStatus.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShainStatus.Value = ""
        Me.cboShiharaiKbn.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.cboShiharaiKbn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShiharaiKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cboShiharaiKbn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cboShiharaiKbn.Items.AddRange(New GrapeCity.Win.Input.ComboItem() {New GrapeCity.Win.Input.ComboItem(0, Nothing, "振込", "", "3", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "現金", "", "1", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True), New GrapeCity.Win.Input.ComboItem(0, Nothing, "その他", "", "2", System.Drawing.Color.Transparent, True, System.Drawing.Color.Empty, CType(Nothing, String), True)})
        Me.cboShiharaiKbn.Location = New System.Drawing.Point(144, 88)
        Me.cboShiharaiKbn.Name = "cboShiharaiKbn"
        Me.cboShiharaiKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.cboShiharaiKbn.Size = New System.Drawing.Size(72, 24)
        Me.cboShiharaiKbn.TabIndex = 10
        Me.cboShiharaiKbn.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.cboShiharaiKbn.Value = ""
        Me.txtKyushokuEndYmd.Day = 0
        Me.txtKyushokuEndYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtKyushokuEndYmd.Era = ""
        Me.txtKyushokuEndYmd.EraNumber = 0
        Me.txtKyushokuEndYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtKyushokuEndYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyushokuEndYmd.Location = New System.Drawing.Point(144, 248)
        Me.txtKyushokuEndYmd.Month = 0
        Me.txtKyushokuEndYmd.Name = "txtKyushokuEndYmd"
        Me.txtKyushokuEndYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtKyushokuEndYmd.SpaceDay = True
        Me.txtKyushokuEndYmd.SpaceMonth = True
        Me.txtKyushokuEndYmd.SpaceYear = True
        Me.txtKyushokuEndYmd.TabIndex = 25
        Me.txtKyushokuEndYmd.Value = New Date(CType(0, Long))
        Me.txtKyushokuEndYmd.Year = 0
        Me.txtKyushokuStartYmd.Day = 0
        Me.txtKyushokuStartYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtKyushokuStartYmd.Era = ""
        Me.txtKyushokuStartYmd.EraNumber = 0
        Me.txtKyushokuStartYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtKyushokuStartYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKyushokuStartYmd.Location = New System.Drawing.Point(144, 216)
        Me.txtKyushokuStartYmd.Month = 0
        Me.txtKyushokuStartYmd.Name = "txtKyushokuStartYmd"
        Me.txtKyushokuStartYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtKyushokuStartYmd.SpaceDay = True
        Me.txtKyushokuStartYmd.SpaceMonth = True
        Me.txtKyushokuStartYmd.SpaceYear = True
        Me.txtKyushokuStartYmd.TabIndex = 22
        Me.txtKyushokuStartYmd.Value = New Date(CType(0, Long))
        Me.txtKyushokuStartYmd.Year = 0
        Me.txtTaishokuYmd.Day = 0
        Me.txtTaishokuYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtTaishokuYmd.Era = ""
        Me.txtTaishokuYmd.EraNumber = 0
        Me.txtTaishokuYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtTaishokuYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtTaishokuYmd.Location = New System.Drawing.Point(144, 184)
        Me.txtTaishokuYmd.Month = 0
        Me.txtTaishokuYmd.Name = "txtTaishokuYmd"
        Me.txtTaishokuYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtTaishokuYmd.SpaceDay = True
        Me.txtTaishokuYmd.SpaceMonth = True
        Me.txtTaishokuYmd.SpaceYear = True
        Me.txtTaishokuYmd.TabIndex = 19
        Me.txtTaishokuYmd.Value = New Date(CType(0, Long))
        Me.txtTaishokuYmd.Year = 0
        Me.txtShikyuKbnID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShikyuKbnID.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyuKbnID.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtShikyuKbnID.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShikyuKbnID.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("0", "", "", "-", "", "0", "")
        Me.txtShikyuKbnID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuKbnID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShikyuKbnID.Format = New GrapeCity.Win.Input.NumberDisplayFormat("0", "", "", "-", "", "0", "")
        Me.txtShikyuKbnID.Location = New System.Drawing.Point(144, 56)
        Me.txtShikyuKbnID.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtShikyuKbnID.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShikyuKbnID.Name = "txtShikyuKbnID"
        Me.txtShikyuKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuKbnID.Size = New System.Drawing.Size(24, 24)
        Me.txtShikyuKbnID.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuKbnID.TabIndex = 6
        Me.txtShikyuKbnID.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtShikyuKbnID.Value = Nothing
        Me.txtShikyuKbnName.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtShikyuKbnName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShikyuKbnName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShikyuKbnName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikyuKbnName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShikyuKbnName.Location = New System.Drawing.Point(167, 56)
        Me.txtShikyuKbnName.Name = "txtShikyuKbnName"
        Me.txtShikyuKbnName.ReadOnly = True
        Me.txtShikyuKbnName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShikyuKbnName.Size = New System.Drawing.Size(68, 24)
        Me.txtShikyuKbnName.TabIndex = 7
        Me.txtShikyuKbnName.TabStop = False
        Me.txtShikyuKbnName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKoyouKbnID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKoyouKbnID.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoyouKbnID.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtKoyouKbnID.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKoyouKbnID.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("0", "", "", "-", "", "0", "")
        Me.txtKoyouKbnID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouKbnID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKoyouKbnID.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#", "", "", "-", "", "0", "")
        Me.txtKoyouKbnID.Location = New System.Drawing.Point(144, 24)
        Me.txtKoyouKbnID.MaxValue = New Decimal(New Integer() {9, 0, 0, 0})
        Me.txtKoyouKbnID.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtKoyouKbnID.Name = "txtKoyouKbnID"
        Me.txtKoyouKbnID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKoyouKbnID.Size = New System.Drawing.Size(24, 24)
        Me.txtKoyouKbnID.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouKbnID.TabIndex = 2
        Me.txtKoyouKbnID.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtKoyouKbnID.Value = Nothing
        Me.txtKoyouKbnName.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtKoyouKbnName.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtKoyouKbnName.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtKoyouKbnName.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtKoyouKbnName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtKoyouKbnName.Location = New System.Drawing.Point(167, 24)
        Me.txtKoyouKbnName.Name = "txtKoyouKbnName"
        Me.txtKoyouKbnName.ReadOnly = True
        Me.txtKoyouKbnName.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtKoyouKbnName.Size = New System.Drawing.Size(68, 24)
        Me.txtKoyouKbnName.TabIndex = 3
        Me.txtKoyouKbnName.TabStop = False
        Me.txtKoyouKbnName.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtNyushaYmd.Day = 0
        Me.txtNyushaYmd.DefaultValue = New Date(CType(0, Long))
        Me.txtNyushaYmd.Era = ""
        Me.txtNyushaYmd.EraNumber = 0
        Me.txtNyushaYmd.EraRangeDate = New Date(CType(0, Long))
        Me.txtNyushaYmd.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtNyushaYmd.Location = New System.Drawing.Point(144, 152)
        Me.txtNyushaYmd.Month = 0
        Me.txtNyushaYmd.Name = "txtNyushaYmd"
        Me.txtNyushaYmd.Size = New System.Drawing.Size(192, 24)
        Me.txtNyushaYmd.TabIndex = 16
        Me.txtNyushaYmd.Value = New Date(CType(0, Long))
        Me.txtNyushaYmd.Year = 0
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKyushokuEndYmd.Appearance = Appearance24
        Me.lblKyushokuEndYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyushokuEndYmd.JustifyFull = True
        Me.lblKyushokuEndYmd.Location = New System.Drawing.Point(16, 248)
        Me.lblKyushokuEndYmd.Name = "lblKyushokuEndYmd"
        Me.lblKyushokuEndYmd.Size = New System.Drawing.Size(104, 24)
        Me.lblKyushokuEndYmd.TabIndex = 23
        Me.lblKyushokuEndYmd.Text = "休職期間（至）"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblKyushokuStartYmd.Appearance = Appearance25
        Me.lblKyushokuStartYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKyushokuStartYmd.JustifyFull = True
        Me.lblKyushokuStartYmd.Location = New System.Drawing.Point(16, 216)
        Me.lblKyushokuStartYmd.Name = "lblKyushokuStartYmd"
        Me.lblKyushokuStartYmd.Size = New System.Drawing.Size(104, 24)
        Me.lblKyushokuStartYmd.TabIndex = 20
        Me.lblKyushokuStartYmd.Text = "休職期間（自）"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblTaishokuYmd.Appearance = Appearance26
        Me.lblTaishokuYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTaishokuYmd.JustifyFull = True
        Me.lblTaishokuYmd.Location = New System.Drawing.Point(16, 184)
        Me.lblTaishokuYmd.Name = "lblTaishokuYmd"
        Me.lblTaishokuYmd.Size = New System.Drawing.Size(104, 24)
        Me.lblTaishokuYmd.TabIndex = 17
        Me.lblTaishokuYmd.Text = "退職年月日"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblNyushaYmd.Appearance = Appearance27
        Me.lblNyushaYmd.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblNyushaYmd.JustifyFull = True
        Me.lblNyushaYmd.Location = New System.Drawing.Point(16, 152)
        Me.lblNyushaYmd.Name = "lblNyushaYmd"
        Me.lblNyushaYmd.Size = New System.Drawing.Size(104, 24)
        Me.lblNyushaYmd.TabIndex = 14
        Me.lblNyushaYmd.Text = "入社年月日"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblShainStatus.Appearance = Appearance28
        Me.lblShainStatus.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainStatus.JustifyFull = True
        Me.lblShainStatus.Location = New System.Drawing.Point(16, 120)
        Me.lblShainStatus.Name = "lblShainStatus"
        Me.lblShainStatus.Size = New System.Drawing.Size(104, 24)
        Me.lblShainStatus.TabIndex = 11
        Me.lblShainStatus.Text = "就業状況"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblShiharaiKbn.Appearance = Appearance29
        Me.lblShiharaiKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShiharaiKbn.JustifyFull = True
        Me.lblShiharaiKbn.Location = New System.Drawing.Point(16, 88)
        Me.lblShiharaiKbn.Name = "lblShiharaiKbn"
        Me.lblShiharaiKbn.Size = New System.Drawing.Size(104, 24)
        Me.lblShiharaiKbn.TabIndex = 8
        Me.lblShiharaiKbn.Text = "支払区分"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblShikyuKbnName.Appearance = Appearance30
        Me.lblShikyuKbnName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikyuKbnName.JustifyFull = True
        Me.lblShikyuKbnName.Location = New System.Drawing.Point(16, 56)
        Me.lblShikyuKbnName.Name = "lblShikyuKbnName"
        Me.lblShikyuKbnName.Size = New System.Drawing.Size(104, 24)
        Me.lblShikyuKbnName.TabIndex = 4
        Me.lblShikyuKbnName.Text = "支給区分"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblKoyouKbnName.Appearance = Appearance31
        Me.lblKoyouKbnName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblKoyouKbnName.JustifyFull = True
        Me.lblKoyouKbnName.Location = New System.Drawing.Point(16, 24)
        Me.lblKoyouKbnName.Name = "lblKoyouKbnName"
        Me.lblKoyouKbnName.Size = New System.Drawing.Size(104, 24)
        Me.lblKoyouKbnName.TabIndex = 0
        Me.lblKoyouKbnName.Text = "雇用区分"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblColon12.Appearance = Appearance32
        Me.lblColon12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon12.JustifyFull = True
        Me.lblColon12.Location = New System.Drawing.Point(128, 24)
        Me.lblColon12.Name = "lblColon12"
        Me.lblColon12.Size = New System.Drawing.Size(16, 24)
        Me.lblColon12.TabIndex = 1
        Me.lblColon12.Text = "："
        Me.txtShainCode.AllowSpace = CType(0, GrapeCity.Win.Input.AllowSpace)
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtShainCode.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Format = "Aa9"
        Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtShainCode.Location = New System.Drawing.Point(128, 24)
        Me.txtShainCode.MaxLength = 6
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 10
        Me.txtShainCode.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuName5)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuName4)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuName3)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuName2)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuName1)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuGuide5)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuGuide4)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuGuide3)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuGuide2)
        Me.gpbOther.Controls.Add(Me.txtFreeKomokuGuide1)
        Me.gpbOther.Controls.Add(Me.lblFreeMidashiName5)
        Me.gpbOther.Controls.Add(Me.lblFreeMidashiName4)
        Me.gpbOther.Controls.Add(Me.lblFreeMidashiName3)
        Me.gpbOther.Controls.Add(Me.lblFreeMidashiName2)
        Me.gpbOther.Controls.Add(Me.lblFreeMidashiName1)
        Me.gpbOther.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance33.ForeColor = System.Drawing.Color.Blue
        Me.gpbOther.HeaderAppearance = Appearance33
        Me.gpbOther.Location = New System.Drawing.Point(488, 360)
        Me.gpbOther.Name = "gpbOther"
        Me.gpbOther.Size = New System.Drawing.Size(352, 152)
        Me.gpbOther.TabIndex = 8
        Me.gpbOther.Text = "その他情報"
        Me.txtFreeKomokuName5.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreeKomokuName5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuName5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuName5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuName5.Location = New System.Drawing.Point(167, 116)
        Me.txtFreeKomokuName5.Name = "txtFreeKomokuName5"
        Me.txtFreeKomokuName5.ReadOnly = True
        Me.txtFreeKomokuName5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuName5.Size = New System.Drawing.Size(169, 24)
        Me.txtFreeKomokuName5.TabIndex = 14
        Me.txtFreeKomokuName5.TabStop = False
        Me.txtFreeKomokuName5.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuName4.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreeKomokuName4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuName4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuName4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuName4.Location = New System.Drawing.Point(167, 93)
        Me.txtFreeKomokuName4.Name = "txtFreeKomokuName4"
        Me.txtFreeKomokuName4.ReadOnly = True
        Me.txtFreeKomokuName4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuName4.Size = New System.Drawing.Size(169, 24)
        Me.txtFreeKomokuName4.TabIndex = 11
        Me.txtFreeKomokuName4.TabStop = False
        Me.txtFreeKomokuName4.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuName3.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreeKomokuName3.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuName3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuName3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuName3.Location = New System.Drawing.Point(167, 70)
        Me.txtFreeKomokuName3.Name = "txtFreeKomokuName3"
        Me.txtFreeKomokuName3.ReadOnly = True
        Me.txtFreeKomokuName3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuName3.Size = New System.Drawing.Size(169, 24)
        Me.txtFreeKomokuName3.TabIndex = 8
        Me.txtFreeKomokuName3.TabStop = False
        Me.txtFreeKomokuName3.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreeKomokuName2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuName2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuName2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuName2.Location = New System.Drawing.Point(167, 47)
        Me.txtFreeKomokuName2.Name = "txtFreeKomokuName2"
        Me.txtFreeKomokuName2.ReadOnly = True
        Me.txtFreeKomokuName2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuName2.Size = New System.Drawing.Size(169, 24)
        Me.txtFreeKomokuName2.TabIndex = 5
        Me.txtFreeKomokuName2.TabStop = False
        Me.txtFreeKomokuName2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtFreeKomokuName1.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuName1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuName1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuName1.Location = New System.Drawing.Point(167, 24)
        Me.txtFreeKomokuName1.Name = "txtFreeKomokuName1"
        Me.txtFreeKomokuName1.ReadOnly = True
        Me.txtFreeKomokuName1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuName1.Size = New System.Drawing.Size(169, 24)
        Me.txtFreeKomokuName1.TabIndex = 2
        Me.txtFreeKomokuName1.TabStop = False
        Me.txtFreeKomokuName1.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFreeKomokuGuide5.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide5.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFreeKomokuGuide5.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuGuide5.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide5.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuGuide5.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide5.Location = New System.Drawing.Point(144, 116)
        Me.txtFreeKomokuGuide5.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFreeKomokuGuide5.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide5.Name = "txtFreeKomokuGuide5"
        Me.txtFreeKomokuGuide5.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuGuide5.Size = New System.Drawing.Size(24, 24)
        Me.txtFreeKomokuGuide5.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide5.TabIndex = 13
        Me.txtFreeKomokuGuide5.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide5.Value = Nothing
        Me.txtFreeKomokuGuide4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFreeKomokuGuide4.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide4.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFreeKomokuGuide4.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuGuide4.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide4.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuGuide4.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide4.Location = New System.Drawing.Point(144, 93)
        Me.txtFreeKomokuGuide4.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFreeKomokuGuide4.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide4.Name = "txtFreeKomokuGuide4"
        Me.txtFreeKomokuGuide4.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuGuide4.Size = New System.Drawing.Size(24, 24)
        Me.txtFreeKomokuGuide4.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide4.TabIndex = 10
        Me.txtFreeKomokuGuide4.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide4.Value = Nothing
        Me.txtFreeKomokuGuide3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFreeKomokuGuide3.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide3.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFreeKomokuGuide3.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuGuide3.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide3.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuGuide3.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide3.Location = New System.Drawing.Point(144, 70)
        Me.txtFreeKomokuGuide3.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFreeKomokuGuide3.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide3.Name = "txtFreeKomokuGuide3"
        Me.txtFreeKomokuGuide3.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuGuide3.Size = New System.Drawing.Size(24, 24)
        Me.txtFreeKomokuGuide3.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide3.TabIndex = 7
        Me.txtFreeKomokuGuide3.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide3.Value = Nothing
        Me.txtFreeKomokuGuide2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFreeKomokuGuide2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide2.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFreeKomokuGuide2.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuGuide2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuGuide2.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide2.Location = New System.Drawing.Point(144, 47)
        Me.txtFreeKomokuGuide2.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFreeKomokuGuide2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide2.Name = "txtFreeKomokuGuide2"
        Me.txtFreeKomokuGuide2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuGuide2.Size = New System.Drawing.Size(24, 24)
        Me.txtFreeKomokuGuide2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide2.TabIndex = 4
        Me.txtFreeKomokuGuide2.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide2.Value = Nothing
        Me.txtFreeKomokuGuide1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtFreeKomokuGuide1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide1.ClearAction = CType(1, GrapeCity.Win.Input.ClearAction)
        Me.txtFreeKomokuGuide1.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtFreeKomokuGuide1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtFreeKomokuGuide1.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
        Me.txtFreeKomokuGuide1.Location = New System.Drawing.Point(144, 24)
        Me.txtFreeKomokuGuide1.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtFreeKomokuGuide1.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtFreeKomokuGuide1.Name = "txtFreeKomokuGuide1"
        Me.txtFreeKomokuGuide1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtFreeKomokuGuide1.Size = New System.Drawing.Size(24, 24)
        Me.txtFreeKomokuGuide1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtFreeKomokuGuide1.TabIndex = 1
        Me.txtFreeKomokuGuide1.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Me.txtFreeKomokuGuide1.Value = Nothing
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblFreeMidashiName5.Appearance = Appearance34
        Me.lblFreeMidashiName5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFreeMidashiName5.JustifyFull = True
        Me.lblFreeMidashiName5.Location = New System.Drawing.Point(16, 116)
        Me.lblFreeMidashiName5.Name = "lblFreeMidashiName5"
        Me.lblFreeMidashiName5.Size = New System.Drawing.Size(120, 24)
        Me.lblFreeMidashiName5.TabIndex = 12
        Appearance35.TextHAlignAsString = "Center"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblFreeMidashiName4.Appearance = Appearance35
        Me.lblFreeMidashiName4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFreeMidashiName4.JustifyFull = True
        Me.lblFreeMidashiName4.Location = New System.Drawing.Point(16, 93)
        Me.lblFreeMidashiName4.Name = "lblFreeMidashiName4"
        Me.lblFreeMidashiName4.Size = New System.Drawing.Size(120, 24)
        Me.lblFreeMidashiName4.TabIndex = 9
        Appearance36.TextHAlignAsString = "Center"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblFreeMidashiName3.Appearance = Appearance36
        Me.lblFreeMidashiName3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFreeMidashiName3.JustifyFull = True
        Me.lblFreeMidashiName3.Location = New System.Drawing.Point(16, 70)
        Me.lblFreeMidashiName3.Name = "lblFreeMidashiName3"
        Me.lblFreeMidashiName3.Size = New System.Drawing.Size(120, 24)
        Me.lblFreeMidashiName3.TabIndex = 6
        Appearance37.TextHAlignAsString = "Center"
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblFreeMidashiName2.Appearance = Appearance37
        Me.lblFreeMidashiName2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFreeMidashiName2.JustifyFull = True
        Me.lblFreeMidashiName2.Location = New System.Drawing.Point(16, 48)
        Me.lblFreeMidashiName2.Name = "lblFreeMidashiName2"
        Me.lblFreeMidashiName2.Size = New System.Drawing.Size(120, 24)
        Me.lblFreeMidashiName2.TabIndex = 3
        Appearance39.TextHAlignAsString = "Center"
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblFreeMidashiName1.Appearance = Appearance39
        Me.lblFreeMidashiName1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblFreeMidashiName1.JustifyFull = True
        Me.lblFreeMidashiName1.Location = New System.Drawing.Point(16, 24)
        Me.lblFreeMidashiName1.Name = "lblFreeMidashiName1"
        Me.lblFreeMidashiName1.Size = New System.Drawing.Size(120, 24)
        Me.lblFreeMidashiName1.TabIndex = 0
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku3)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku2)
        Me.gpbShainSentaku.Controls.Add(Me.optShainSentaku1)
        Me.gpbShainSentaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance40.ForeColor = System.Drawing.Color.Blue
        Me.gpbShainSentaku.HeaderAppearance = Appearance40
        Me.gpbShainSentaku.Location = New System.Drawing.Point(442, 5)
        Me.gpbShainSentaku.Name = "gpbShainSentaku"
        Me.gpbShainSentaku.Size = New System.Drawing.Size(252, 50)
        Me.gpbShainSentaku.TabIndex = 11
        Me.gpbShainSentaku.Text = "社員コード　ガイド表示対象社員"
        Me.optShainSentaku3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku3.Location = New System.Drawing.Point(164, 18)
        Me.optShainSentaku3.Name = "optShainSentaku3"
        Me.optShainSentaku3.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku3.TabIndex = 2
        Me.optShainSentaku3.Text = "退職"
        Me.optShainSentaku2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShainSentaku2.Location = New System.Drawing.Point(90, 18)
        Me.optShainSentaku2.Name = "optShainSentaku2"
        Me.optShainSentaku2.Size = New System.Drawing.Size(72, 24)
        Me.optShainSentaku2.TabIndex = 1
        Me.optShainSentaku2.Text = "在職"
        Appearance41.TextHAlignAsString = "Center"
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblTeiseiMode.Appearance = Appearance41
        Me.lblTeiseiMode.BackColorInternal = System.Drawing.Color.Yellow
        Me.lblTeiseiMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTeiseiMode.Location = New System.Drawing.Point(728, 0)
        Me.lblTeiseiMode.Name = "lblTeiseiMode"
        Me.lblTeiseiMode.Size = New System.Drawing.Size(112, 24)
        Me.lblTeiseiMode.TabIndex = 10
        Me.lblTeiseiMode.Text = "訂正モード"
        Me.gpbTsudoi.Controls.Add(Me.lblTsudoiRiyoshaIDColon)
        Me.gpbTsudoi.Controls.Add(Me.txtTsudoiRiyoshaID)
        Me.gpbTsudoi.Controls.Add(Me.lblTsudoiRiyoshaID)
        Me.gpbTsudoi.Controls.Add(Me.chkCloudKyuyo)
        Me.gpbTsudoi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance61.ForeColor = System.Drawing.Color.Blue
        Me.gpbTsudoi.HeaderAppearance = Appearance61
        Me.gpbTsudoi.Location = New System.Drawing.Point(32, 447)
        Me.gpbTsudoi.Name = "gpbTsudoi"
        Me.gpbTsudoi.Size = New System.Drawing.Size(448, 64)
        Me.gpbTsudoi.TabIndex = 6
        Me.gpbTsudoi.Text = "集い関連"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblTsudoiRiyoshaIDColon.Appearance = Appearance42
        Me.lblTsudoiRiyoshaIDColon.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTsudoiRiyoshaIDColon.JustifyFull = True
        Me.lblTsudoiRiyoshaIDColon.Location = New System.Drawing.Point(96, 34)
        Me.lblTsudoiRiyoshaIDColon.Name = "lblTsudoiRiyoshaIDColon"
        Me.lblTsudoiRiyoshaIDColon.Size = New System.Drawing.Size(16, 24)
        Me.lblTsudoiRiyoshaIDColon.TabIndex = 46
        Me.lblTsudoiRiyoshaIDColon.Text = "："
        Me.txtTsudoiRiyoshaID.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
        Me.txtTsudoiRiyoshaID.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Inside, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtTsudoiRiyoshaID.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtTsudoiRiyoshaID.Format = "Aa9@"
        Me.txtTsudoiRiyoshaID.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtTsudoiRiyoshaID.Location = New System.Drawing.Point(112, 34)
        Me.txtTsudoiRiyoshaID.MaxLength = 80
        Me.txtTsudoiRiyoshaID.Name = "txtTsudoiRiyoshaID"
        Me.txtTsudoiRiyoshaID.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtTsudoiRiyoshaID.Size = New System.Drawing.Size(328, 24)
        Me.txtTsudoiRiyoshaID.TabIndex = 1
        Me.txtTsudoiRiyoshaID.TextVAlign = CType(2, GrapeCity.Win.Input.AlignVertical)
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblTsudoiRiyoshaID.Appearance = Appearance62
        Me.lblTsudoiRiyoshaID.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTsudoiRiyoshaID.JustifyFull = True
        Me.lblTsudoiRiyoshaID.Location = New System.Drawing.Point(16, 34)
        Me.lblTsudoiRiyoshaID.Name = "lblTsudoiRiyoshaID"
        Me.lblTsudoiRiyoshaID.Size = New System.Drawing.Size(72, 24)
        Me.lblTsudoiRiyoshaID.TabIndex = 45
        Me.lblTsudoiRiyoshaID.Text = "利用者ID"
        Me.chkCloudKyuyo.Location = New System.Drawing.Point(16, 15)
        Me.chkCloudKyuyo.Name = "chkCloudKyuyo"
        Me.chkCloudKyuyo.Size = New System.Drawing.Size(208, 20)
        Me.chkCloudKyuyo.TabIndex = 0
        Me.chkCloudKyuyo.Text = "クラウド給与明細を利用する"
        Me.JalnorexCheckEditor1.Location = New System.Drawing.Point(16, 24)
        Me.JalnorexCheckEditor1.Name = "JalnorexCheckEditor1"
        Me.JalnorexCheckEditor1.Size = New System.Drawing.Size(142, 26)
        Me.JalnorexCheckEditor1.TabIndex = 0
        Me.JalnorexCheckEditor1.Text = "chkCloudKyuyo"
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexCheckEditor1)
        Me.JalnorexGroupBox1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance63.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance63
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(32, 456)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(448, 56)
        Me.JalnorexGroupBox1.TabIndex = 1700
        Me.JalnorexGroupBox1.Text = "集い関連"
        Me.JalnorexCheckEditor2.Location = New System.Drawing.Point(24, 24)
        Me.JalnorexCheckEditor2.Name = "JalnorexCheckEditor2"
        Me.JalnorexCheckEditor2.Size = New System.Drawing.Size(208, 20)
        Me.JalnorexCheckEditor2.TabIndex = 0
        Me.JalnorexCheckEditor2.Text = "クラウド給与明細を利用する"
        Me.Controls.Add(Me.gpbTsudoi)
        Me.Controls.Add(Me.lblTeiseiMode)
        Me.Controls.Add(Me.gpbShainSentaku)
        Me.Controls.Add(Me.gpbOther)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.gpbStatus)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.gpbKihon)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.Name = "frmNkyShainBasicInfo"
        Me.Controls.SetChildIndex(Me.lblMainTitle, 0)
        Me.Controls.SetChildIndex(Me.lblShainCode, 0)
        Me.Controls.SetChildIndex(Me.lblColon1, 0)
        Me.Controls.SetChildIndex(Me.gpbKihon, 0)
        Me.Controls.SetChildIndex(Me.lblBukaName, 0)
        Me.Controls.SetChildIndex(Me.lblShainName, 0)
        Me.Controls.SetChildIndex(Me.gpbStatus, 0)
        Me.Controls.SetChildIndex(Me.txtShainCode, 0)
        Me.Controls.SetChildIndex(Me.btnAffirmation, 0)
        Me.Controls.SetChildIndex(Me.gpbOther, 0)
        Me.Controls.SetChildIndex(Me.gpbShainSentaku, 0)
        Me.Controls.SetChildIndex(Me.lblTeiseiMode, 0)
        Me.Controls.SetChildIndex(Me.gpbTsudoi, 0)
        CType(Me.gpbKihon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbKihon.ResumeLayout(False)
        CType(Me.txtBukaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBukaName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJigyoshoCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJigyoshoName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAddress1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZipCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakushokuID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtYakushokuName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainNameFurigana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSeibetsuGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.optSeibetsuGroup.ResumeLayout(False)
        CType(Me.chkBirthdayInputKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbStatus.ResumeLayout(False)
        CType(Me.chkShortTimeWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShainStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboShiharaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuKbnID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShikyuKbnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyouKbnID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKoyouKbnName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbOther, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbOther.ResumeLayout(False)
        CType(Me.txtFreeKomokuName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuGuide5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuGuide4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuGuide3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuGuide2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFreeKomokuGuide1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShainSentaku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShainSentaku.ResumeLayout(False)
        CType(Me.gpbTsudoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbTsudoi.ResumeLayout(False)
        CType(Me.txtTsudoiRiyoshaID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCloudKyuyo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.JalnorexGroupBox1.ResumeLayout(False)
        CType(Me.JalnorexCheckEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMainTitle As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtZipCode As Jalnorex.Ixvorio.Framework.UI.JalnorexMaskedEdit
    Friend WithEvents txtBirthday As Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor2
    Friend WithEvents txtYakushokuID As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtYakushokuName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShainNameFurigana As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents optSeibetsu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents optSeibetsu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
    Friend WithEvents lblBukaName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShainName As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents optShainSentaku1 As Jalnorex.Ixvorio.Framework.UI.JalnorexRadioButton
End Class

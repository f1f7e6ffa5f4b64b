Partial Class frmNkyHokenShikakuDetail
    Inherits Framework.UI.FormBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1000 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1001 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1002 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1003 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1004 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1005 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1006 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1007 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1008 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1009 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1010 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1011 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1012 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1013 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1014 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1015 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1016 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1017 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1018 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1019 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1020 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1021 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1022 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1023 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1024 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1025 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1026 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1027 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1028 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1029 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1030 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1031 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1032 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1033 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1034 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1035 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1036 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1037 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1038 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1039 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1040 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1041 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1042 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1043 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1044 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1045 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1046 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1047 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1048 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1049 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1050 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1051 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1052 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1053 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1054 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1055 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1056 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1057 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1058 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1059 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1060 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1061 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1062 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1063 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1064 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tpcShutokuKbn = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlShutokuKbn = New Framework.UI.JalnorexPanel()
        Me.chkShutokuKakuninsho = New Framework.UI.JalnorexCheckEditor()
        Me.lblShutokuKakuninsho = New Framework.UI.JalnorexLabel()
        Me.chkShutokuShortTimeKbn = New Framework.UI.JalnorexCheckEditor()
        Me.txtShutokuRiyu = New Framework.UI.JalnorexTextEditor()
        Me.lblShutokuRiyu = New Framework.UI.JalnorexLabel()
        Me.optShutokuRiyu4 = New Framework.UI.JalnorexRadioButton()
        Me.optShutokuRiyu3 = New Framework.UI.JalnorexRadioButton()
        Me.lblShutokuAddress = New Framework.UI.JalnorexLabel()
        Me.optShutokuRiyu1 = New Framework.UI.JalnorexRadioButton()
        Me.optShutokuRiyu2 = New Framework.UI.JalnorexRadioButton()
        Me.txtShutokuSonotaComment = New Framework.UI.JalnorexTextEditor()
        Me.chkShutokuSonotaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkShutokuKeizokuKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkShutokuMoreThanTwoKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkShutokuAge70Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblShutokuBiko = New Framework.UI.JalnorexLabel()
        Me.tpcSoshitsuKbn = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlSoshitsuKbn = New Framework.UI.JalnorexPanel()
        Me.chkSoshitsuShakaiHosho = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuKaishuFunoMai = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuKaishuFuno = New Framework.UI.JalnorexNumericEditor()
        Me.lblSoshitsuKaishuFuno = New Framework.UI.JalnorexLabel()
        Me.lblSoshitsuKaishuTempuMai = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuKaishuTempu = New Framework.UI.JalnorexNumericEditor()
        Me.lblSoshitsuKaishuTempu = New Framework.UI.JalnorexLabel()
        Me.lblSoshitsuKaishu = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuFugaitoDate = New Framework.UI.JalnorexDateTimeEditor2()
        Me.lblSoshitsuFugaitoDate = New Framework.UI.JalnorexLabel()
        Me.chkSoshitsuAge70Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuAge70Kbn = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuSonotaComment = New Framework.UI.JalnorexTextEditor()
        Me.chkSoshitsuSonotaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSoshitsuKeizokuKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSoshitsuMoreThanTwoKbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuBiko = New Framework.UI.JalnorexLabel()
        Me.chkSoshitsuShogaiKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSoshitsuAge75Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuShibo = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuShiboDate = New Framework.UI.JalnorexDateTimeEditor2()
        Me.chkSoshitsuShiboKbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuTaishoku = New Framework.UI.JalnorexLabel()
        Me.txtSoshitsuTaishokuDate = New Framework.UI.JalnorexDateTimeEditor2()
        Me.chkSoshitsuTaishokuKbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSoshitsuGenin = New Framework.UI.JalnorexLabel()
        Me.tpcSanteiKbn = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlSanteiKbn = New Framework.UI.JalnorexPanel()
        Me.lblSanteiSanteiMonth2 = New Framework.UI.JalnorexLabel()
        Me.txtSanteiSanteiMonth2 = New Framework.UI.JalnorexNumericEditor()
        Me.lblSanteiSanteiMonth1 = New Framework.UI.JalnorexLabel()
        Me.txtSanteiSanteiMonth1 = New Framework.UI.JalnorexNumericEditor()
        Me.lblSanteiiSanteiMonth = New Framework.UI.JalnorexLabel()
        Me.txtSanteiSonotaComment = New Framework.UI.JalnorexTextEditor()
        Me.chkSanteiSonotaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiShortTimeKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiPartTimeKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiNenkanKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiKyukaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiNyushaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiGeppenYoteiKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiMoreThanTwoKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkSanteiAge70Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblSanteiBiko = New Framework.UI.JalnorexLabel()
        Me.lblSanteiSokyuTsuki = New Framework.UI.JalnorexLabel()
        Me.txtSanteiSokyuMonth = New Framework.UI.JalnorexNumericEditor()
        Me.lblSanteiSokyuMonth = New Framework.UI.JalnorexLabel()
        Me.lblSanteiSokyuGaku = New Framework.UI.JalnorexLabel()
        Me.tpcGeppenKbn = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlGeppenKbn = New Framework.UI.JalnorexPanel()
        Me.txtGeppenSonotaComment = New Framework.UI.JalnorexTextEditor()
        Me.chkGeppenSonotaKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkGeppenKenpoGeppenKbn = New Framework.UI.JalnorexCheckEditor()
        Me.txtGeppenShokokyuComment = New Framework.UI.JalnorexTextEditor()
        Me.chkGeppenShokokyuKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkGeppenShortTimeKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkGeppenMoreThanTwoKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkGeppenAge70Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblGeppenBiko = New Framework.UI.JalnorexLabel()
        Me.lblGeppenSokyuTsuki = New Framework.UI.JalnorexLabel()
        Me.txtGeppenSokyuMonth = New Framework.UI.JalnorexNumericEditor()
        Me.lblGeppenSokyuMonth = New Framework.UI.JalnorexLabel()
        Me.lblGeppenSokyuGaku = New Framework.UI.JalnorexLabel()
        Me.tpcShoyoKbn = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlShoyoKbn = New Framework.UI.JalnorexPanel()
        Me.txtShoyoFirstDate = New Framework.UI.JalnorexDateTimeEditor2()
        Me.lblShoyoFirstDate = New Framework.UI.JalnorexLabel()
        Me.chkShoyoShoyoGassanKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkShoyoMoreThanTwoKbn = New Framework.UI.JalnorexCheckEditor()
        Me.chkShoyoAge70Kbn = New Framework.UI.JalnorexCheckEditor()
        Me.lblShoyoBiko = New Framework.UI.JalnorexLabel()
        Me.lblShainName = New Framework.UI.JalnorexLabel()
        Me.lblBukaName = New Framework.UI.JalnorexLabel()
        Me.txtShainCode = New Framework.UI.JalnorexTextEditor()
        Me.lblColon1 = New Framework.UI.JalnorexLabel()
        Me.lblShainCode = New Framework.UI.JalnorexLabel()
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.lblShikakuShutokuKbn = New Framework.UI.JalnorexLabel()
        Me.gpbShutoku = New Framework.UI.JalnorexGroupBox()
        Me.txtShutoku = New Framework.UI.JalnorexDateTimeEditor2()
        Me.lblColon3 = New Framework.UI.JalnorexLabel()
        Me.lblShutoku = New Framework.UI.JalnorexLabel()
        Me.grpSoshitsu = New Framework.UI.JalnorexGroupBox()
        Me.txtSoshitsu = New Framework.UI.JalnorexDateTimeEditor2()
        Me.lblColon4 = New Framework.UI.JalnorexLabel()
        Me.lblSoshitsu = New Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Framework.UI.JalnorexLabel()
        Me.btnClose = New Framework.UI.JalnorexButton()
        Me.txtShikakuShutokuKbn = New Framework.UI.JalnorexTextEditor()
        Me.lblKoyoSoshitsu1 = New Framework.UI.JalnorexLabel()
        Me.lblKoyoSoshitsu2 = New Framework.UI.JalnorexLabel()
        Me.lblKoyoSoshitsu3 = New Framework.UI.JalnorexLabel()
        Me.mstShahoKbn = New Framework.UI.JalnorexTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.tpcShutokuKbn.SuspendLayout()
        Me.pnlShutokuKbn.SuspendLayout()
        CType(Me.chkShutokuKakuninsho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShutokuShortTimeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutokuRiyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShutokuSonotaComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShutokuSonotaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShutokuKeizokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShutokuMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShutokuAge70Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpcSoshitsuKbn.SuspendLayout()
        Me.pnlSoshitsuKbn.SuspendLayout()
        CType(Me.chkSoshitsuShakaiHosho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoshitsuKaishuFuno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoshitsuKaishuTempu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuAge70Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSoshitsuSonotaComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuSonotaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuKeizokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuShogaiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuAge75Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuShiboKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoshitsuTaishokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpcSanteiKbn.SuspendLayout()
        Me.pnlSanteiKbn.SuspendLayout()
        CType(Me.txtSanteiSanteiMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSanteiSanteiMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSanteiSonotaComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiSonotaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiShortTimeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiPartTimeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiNenkanKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiKyukaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiNyushaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiGeppenYoteiKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSanteiAge70Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSanteiSokyuMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpcGeppenKbn.SuspendLayout()
        Me.pnlGeppenKbn.SuspendLayout()
        CType(Me.txtGeppenSonotaComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenSonotaKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenKenpoGeppenKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeppenShokokyuComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenShokokyuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenShortTimeKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGeppenAge70Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGeppenSokyuMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpcShoyoKbn.SuspendLayout()
        Me.pnlShoyoKbn.SuspendLayout()
        CType(Me.chkShoyoShoyoGassanKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShoyoMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkShoyoAge70Kbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbShutoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbShutoku.SuspendLayout()
        CType(Me.grpSoshitsu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSoshitsu.SuspendLayout()
        CType(Me.txtShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mstShahoKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mstShahoKbn.SuspendLayout()
        Me.SuspendLayout()
        '
        'tpcShutokuKbn
        '
        Me.tpcShutokuKbn.Controls.Add(Me.pnlShutokuKbn)
        Me.tpcShutokuKbn.Location = New System.Drawing.Point(2, 24)
        Me.tpcShutokuKbn.Name = "tpcShutokuKbn"
        Me.tpcShutokuKbn.Size = New System.Drawing.Size(762, 336)
        '
        'pnlShutokuKbn
        '
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuKakuninsho)
        Me.pnlShutokuKbn.Controls.Add(Me.lblShutokuKakuninsho)
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuShortTimeKbn)
        Me.pnlShutokuKbn.Controls.Add(Me.txtShutokuRiyu)
        Me.pnlShutokuKbn.Controls.Add(Me.lblShutokuRiyu)
        Me.pnlShutokuKbn.Controls.Add(Me.optShutokuRiyu4)
        Me.pnlShutokuKbn.Controls.Add(Me.optShutokuRiyu3)
        Me.pnlShutokuKbn.Controls.Add(Me.lblShutokuAddress)
        Me.pnlShutokuKbn.Controls.Add(Me.optShutokuRiyu1)
        Me.pnlShutokuKbn.Controls.Add(Me.optShutokuRiyu2)
        Me.pnlShutokuKbn.Controls.Add(Me.txtShutokuSonotaComment)
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuSonotaKbn)
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuKeizokuKbn)
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuMoreThanTwoKbn)
        Me.pnlShutokuKbn.Controls.Add(Me.chkShutokuAge70Kbn)
        Me.pnlShutokuKbn.Controls.Add(Me.lblShutokuBiko)
        Me.pnlShutokuKbn.Location = New System.Drawing.Point(0, 0)
        Me.pnlShutokuKbn.Name = "pnlShutokuKbn"
        Me.pnlShutokuKbn.Size = New System.Drawing.Size(762, 335)
        Me.pnlShutokuKbn.TabIndex = 0
        '
        'chkShutokuKakuninsho
        '
        Me.chkShutokuKakuninsho.Location = New System.Drawing.Point(463, 42)
        Me.chkShutokuKakuninsho.Name = "chkShutokuKakuninsho"
        Me.chkShutokuKakuninsho.Size = New System.Drawing.Size(98, 19)
        Me.chkShutokuKakuninsho.TabIndex = 1734
        Me.chkShutokuKakuninsho.Text = "発行が必要"
        '
        'lblShutokuKakuninsho
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblShutokuKakuninsho.Appearance = Appearance1
        Me.lblShutokuKakuninsho.Location = New System.Drawing.Point(420, 12)
        Me.lblShutokuKakuninsho.Name = "lblShutokuKakuninsho"
        Me.lblShutokuKakuninsho.Size = New System.Drawing.Size(154, 24)
        Me.lblShutokuKakuninsho.TabIndex = 1733
        Me.lblShutokuKakuninsho.Text = "＜資格確認書発行要否＞"
        '
        'chkShutokuShortTimeKbn
        '
        Me.chkShutokuShortTimeKbn.Location = New System.Drawing.Point(29, 94)
        Me.chkShutokuShortTimeKbn.Name = "chkShutokuShortTimeKbn"
        Me.chkShutokuShortTimeKbn.Size = New System.Drawing.Size(283, 20)
        Me.chkShutokuShortTimeKbn.TabIndex = 2
        Me.chkShutokuShortTimeKbn.Text = "短時間労働者の取得（特定適用事業所等）"
        '
        'txtShutokuRiyu
        '
        Me.txtShutokuRiyu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShutokuRiyu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShutokuRiyu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShutokuRiyu.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShutokuRiyu.Location = New System.Drawing.Point(176, 294)
        Me.txtShutokuRiyu.MaxLength = 16
        Me.txtShutokuRiyu.Name = "txtShutokuRiyu"
        Me.txtShutokuRiyu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShutokuRiyu.Size = New System.Drawing.Size(136, 24)
        Me.txtShutokuRiyu.TabIndex = 10
        Me.txtShutokuRiyu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'lblShutokuRiyu
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblShutokuRiyu.Appearance = Appearance22
        Me.lblShutokuRiyu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShutokuRiyu.Location = New System.Drawing.Point(29, 248)
        Me.lblShutokuRiyu.Name = "lblShutokuRiyu"
        Me.lblShutokuRiyu.Size = New System.Drawing.Size(46, 24)
        Me.lblShutokuRiyu.TabIndex = 1732
        Me.lblShutokuRiyu.Text = "理由："
        '
        'optShutokuRiyu4
        '
        Me.optShutokuRiyu4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutokuRiyu4.Location = New System.Drawing.Point(94, 294)
        Me.optShutokuRiyu4.Name = "optShutokuRiyu4"
        Me.optShutokuRiyu4.Size = New System.Drawing.Size(81, 24)
        Me.optShutokuRiyu4.TabIndex = 9
        Me.optShutokuRiyu4.Text = "その他"
        '
        'optShutokuRiyu3
        '
        Me.optShutokuRiyu3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutokuRiyu3.Location = New System.Drawing.Point(94, 264)
        Me.optShutokuRiyu3.Name = "optShutokuRiyu3"
        Me.optShutokuRiyu3.Size = New System.Drawing.Size(97, 24)
        Me.optShutokuRiyu3.TabIndex = 8
        Me.optShutokuRiyu3.Text = "短期在留"
        '
        'lblShutokuAddress
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblShutokuAddress.Appearance = Appearance23
        Me.lblShutokuAddress.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShutokuAddress.Location = New System.Drawing.Point(12, 174)
        Me.lblShutokuAddress.Name = "lblShutokuAddress"
        Me.lblShutokuAddress.Size = New System.Drawing.Size(346, 24)
        Me.lblShutokuAddress.TabIndex = 1728
        Me.lblShutokuAddress.Text = "＜住所＞・・・個人番号を入力していない場合に出力されます。"
        '
        'optShutokuRiyu1
        '
        Me.optShutokuRiyu1.Checked = True
        Me.optShutokuRiyu1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutokuRiyu1.Location = New System.Drawing.Point(94, 204)
        Me.optShutokuRiyu1.Name = "optShutokuRiyu1"
        Me.optShutokuRiyu1.Size = New System.Drawing.Size(65, 24)
        Me.optShutokuRiyu1.TabIndex = 6
        Me.optShutokuRiyu1.TabStop = True
        Me.optShutokuRiyu1.Text = "なし"
        '
        'optShutokuRiyu2
        '
        Me.optShutokuRiyu2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.optShutokuRiyu2.Location = New System.Drawing.Point(94, 234)
        Me.optShutokuRiyu2.Name = "optShutokuRiyu2"
        Me.optShutokuRiyu2.Size = New System.Drawing.Size(97, 24)
        Me.optShutokuRiyu2.TabIndex = 7
        Me.optShutokuRiyu2.Text = "海外在住"
        '
        'txtShutokuSonotaComment
        '
        Me.txtShutokuSonotaComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShutokuSonotaComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShutokuSonotaComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShutokuSonotaComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtShutokuSonotaComment.Location = New System.Drawing.Point(94, 144)
        Me.txtShutokuSonotaComment.MaxLength = 16
        Me.txtShutokuSonotaComment.Name = "txtShutokuSonotaComment"
        Me.txtShutokuSonotaComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShutokuSonotaComment.Size = New System.Drawing.Size(136, 24)
        Me.txtShutokuSonotaComment.TabIndex = 5
        Me.txtShutokuSonotaComment.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'chkShutokuSonotaKbn
        '
        Me.chkShutokuSonotaKbn.Location = New System.Drawing.Point(29, 146)
        Me.chkShutokuSonotaKbn.Name = "chkShutokuSonotaKbn"
        Me.chkShutokuSonotaKbn.Size = New System.Drawing.Size(64, 20)
        Me.chkShutokuSonotaKbn.TabIndex = 4
        Me.chkShutokuSonotaKbn.Text = "その他"
        '
        'chkShutokuKeizokuKbn
        '
        Me.chkShutokuKeizokuKbn.Location = New System.Drawing.Point(29, 120)
        Me.chkShutokuKeizokuKbn.Name = "chkShutokuKeizokuKbn"
        Me.chkShutokuKeizokuKbn.Size = New System.Drawing.Size(199, 20)
        Me.chkShutokuKeizokuKbn.TabIndex = 3
        Me.chkShutokuKeizokuKbn.Text = "退職後の継続再雇用者の取得"
        '
        'chkShutokuMoreThanTwoKbn
        '
        Me.chkShutokuMoreThanTwoKbn.Location = New System.Drawing.Point(29, 68)
        Me.chkShutokuMoreThanTwoKbn.Name = "chkShutokuMoreThanTwoKbn"
        Me.chkShutokuMoreThanTwoKbn.Size = New System.Drawing.Size(188, 20)
        Me.chkShutokuMoreThanTwoKbn.TabIndex = 1
        Me.chkShutokuMoreThanTwoKbn.Text = "二以上事業所勤務者の取得"
        '
        'chkShutokuAge70Kbn
        '
        Me.chkShutokuAge70Kbn.Location = New System.Drawing.Point(29, 42)
        Me.chkShutokuAge70Kbn.Name = "chkShutokuAge70Kbn"
        Me.chkShutokuAge70Kbn.Size = New System.Drawing.Size(150, 20)
        Me.chkShutokuAge70Kbn.TabIndex = 0
        Me.chkShutokuAge70Kbn.Text = "70歳以上被用者該当"
        '
        'lblShutokuBiko
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblShutokuBiko.Appearance = Appearance24
        Me.lblShutokuBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShutokuBiko.Location = New System.Drawing.Point(12, 12)
        Me.lblShutokuBiko.Name = "lblShutokuBiko"
        Me.lblShutokuBiko.Size = New System.Drawing.Size(67, 24)
        Me.lblShutokuBiko.TabIndex = 1722
        Me.lblShutokuBiko.Text = "＜備考＞"
        '
        'tpcSoshitsuKbn
        '
        Me.tpcSoshitsuKbn.Controls.Add(Me.pnlSoshitsuKbn)
        Me.tpcSoshitsuKbn.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcSoshitsuKbn.Name = "tpcSoshitsuKbn"
        Me.tpcSoshitsuKbn.Size = New System.Drawing.Size(762, 336)
        '
        'pnlSoshitsuKbn
        '
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuShakaiHosho)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuKaishuFunoMai)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuKaishuFuno)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuKaishuFuno)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuKaishuTempuMai)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuKaishuTempu)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuKaishuTempu)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuKaishu)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuFugaitoDate)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuFugaitoDate)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuAge70Kbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuAge70Kbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuSonotaComment)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuSonotaKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuKeizokuKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuMoreThanTwoKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuBiko)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuShogaiKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuAge75Kbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuShibo)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuShiboDate)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuShiboKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuTaishoku)
        Me.pnlSoshitsuKbn.Controls.Add(Me.txtSoshitsuTaishokuDate)
        Me.pnlSoshitsuKbn.Controls.Add(Me.chkSoshitsuTaishokuKbn)
        Me.pnlSoshitsuKbn.Controls.Add(Me.lblSoshitsuGenin)
        Me.pnlSoshitsuKbn.Location = New System.Drawing.Point(0, 0)
        Me.pnlSoshitsuKbn.Name = "pnlSoshitsuKbn"
        Me.pnlSoshitsuKbn.Size = New System.Drawing.Size(762, 335)
        Me.pnlSoshitsuKbn.TabIndex = 0
        '
        'chkSoshitsuShakaiHosho
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.chkSoshitsuShakaiHosho.Appearance = Appearance30
        Me.chkSoshitsuShakaiHosho.Location = New System.Drawing.Point(28, 148)
        Me.chkSoshitsuShakaiHosho.Name = "chkSoshitsuShakaiHosho"
        Me.chkSoshitsuShakaiHosho.Size = New System.Drawing.Size(200, 20)
        Me.chkSoshitsuShakaiHosho.TabIndex = 6
        Me.chkSoshitsuShakaiHosho.Text = "社会保障協定"
        '
        'lblSoshitsuKaishuFunoMai
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblSoshitsuKaishuFunoMai.Appearance = Appearance31
        Me.lblSoshitsuKaishuFunoMai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuKaishuFunoMai.Location = New System.Drawing.Point(620, 249)
        Me.lblSoshitsuKaishuFunoMai.Name = "lblSoshitsuKaishuFunoMai"
        Me.lblSoshitsuKaishuFunoMai.Size = New System.Drawing.Size(26, 24)
        Me.lblSoshitsuKaishuFunoMai.TabIndex = 1747
        Me.lblSoshitsuKaishuFunoMai.Text = "枚"
        '
        'txtSoshitsuKaishuFuno
        '
        Me.txtSoshitsuKaishuFuno.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoshitsuKaishuFuno.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtSoshitsuKaishuFuno.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSoshitsuKaishuFuno.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtSoshitsuKaishuFuno.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSoshitsuKaishuFuno.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSoshitsuKaishuFuno.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtSoshitsuKaishuFuno.Location = New System.Drawing.Point(556, 249)
        Me.txtSoshitsuKaishuFuno.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtSoshitsuKaishuFuno.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoshitsuKaishuFuno.Name = "txtSoshitsuKaishuFuno"
        Me.txtSoshitsuKaishuFuno.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSoshitsuKaishuFuno.Size = New System.Drawing.Size(56, 24)
        Me.txtSoshitsuKaishuFuno.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSoshitsuKaishuFuno.TabIndex = 11
        Me.txtSoshitsuKaishuFuno.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtSoshitsuKaishuFuno.Value = Nothing
        '
        'lblSoshitsuKaishuFuno
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblSoshitsuKaishuFuno.Appearance = Appearance29
        Me.lblSoshitsuKaishuFuno.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuKaishuFuno.Location = New System.Drawing.Point(502, 249)
        Me.lblSoshitsuKaishuFuno.Name = "lblSoshitsuKaishuFuno"
        Me.lblSoshitsuKaishuFuno.Size = New System.Drawing.Size(53, 24)
        Me.lblSoshitsuKaishuFuno.TabIndex = 1745
        Me.lblSoshitsuKaishuFuno.Text = "返不能"
        '
        'lblSoshitsuKaishuTempuMai
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblSoshitsuKaishuTempuMai.Appearance = Appearance26
        Me.lblSoshitsuKaishuTempuMai.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuKaishuTempuMai.Location = New System.Drawing.Point(620, 219)
        Me.lblSoshitsuKaishuTempuMai.Name = "lblSoshitsuKaishuTempuMai"
        Me.lblSoshitsuKaishuTempuMai.Size = New System.Drawing.Size(26, 24)
        Me.lblSoshitsuKaishuTempuMai.TabIndex = 1744
        Me.lblSoshitsuKaishuTempuMai.Text = "枚"
        '
        'txtSoshitsuKaishuTempu
        '
        Me.txtSoshitsuKaishuTempu.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoshitsuKaishuTempu.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtSoshitsuKaishuTempu.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSoshitsuKaishuTempu.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtSoshitsuKaishuTempu.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSoshitsuKaishuTempu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSoshitsuKaishuTempu.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtSoshitsuKaishuTempu.Location = New System.Drawing.Point(556, 219)
        Me.txtSoshitsuKaishuTempu.MaxValue = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtSoshitsuKaishuTempu.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSoshitsuKaishuTempu.Name = "txtSoshitsuKaishuTempu"
        Me.txtSoshitsuKaishuTempu.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSoshitsuKaishuTempu.Size = New System.Drawing.Size(56, 24)
        Me.txtSoshitsuKaishuTempu.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSoshitsuKaishuTempu.TabIndex = 10
        Me.txtSoshitsuKaishuTempu.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtSoshitsuKaishuTempu.Value = Nothing
        '
        'lblSoshitsuKaishuTempu
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblSoshitsuKaishuTempu.Appearance = Appearance25
        Me.lblSoshitsuKaishuTempu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuKaishuTempu.Location = New System.Drawing.Point(502, 219)
        Me.lblSoshitsuKaishuTempu.Name = "lblSoshitsuKaishuTempu"
        Me.lblSoshitsuKaishuTempu.Size = New System.Drawing.Size(40, 24)
        Me.lblSoshitsuKaishuTempu.TabIndex = 1742
        Me.lblSoshitsuKaishuTempu.Text = "添付"
        '
        'lblSoshitsuKaishu
        '
        Appearance1000.TextVAlignAsString = "Middle"
        Me.lblSoshitsuKaishu.Appearance = Appearance1000
        Me.lblSoshitsuKaishu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuKaishu.Location = New System.Drawing.Point(482, 195)
        Me.lblSoshitsuKaishu.Name = "lblSoshitsuKaishu"
        Me.lblSoshitsuKaishu.Size = New System.Drawing.Size(120, 24)
        Me.lblSoshitsuKaishu.TabIndex = 1741
        Me.lblSoshitsuKaishu.Text = "資格確認書等回収"
        '
        'txtSoshitsuFugaitoDate
        '
        Me.txtSoshitsuFugaitoDate.Day = 0
        Me.txtSoshitsuFugaitoDate.DefaultValue = New Date(CType(0, Long))
        Me.txtSoshitsuFugaitoDate.Era = ""
        Me.txtSoshitsuFugaitoDate.EraNumber = 0
        Me.txtSoshitsuFugaitoDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtSoshitsuFugaitoDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSoshitsuFugaitoDate.Location = New System.Drawing.Point(306, 300)
        Me.txtSoshitsuFugaitoDate.Month = 0
        Me.txtSoshitsuFugaitoDate.Name = "txtSoshitsuFugaitoDate"
        Me.txtSoshitsuFugaitoDate.Size = New System.Drawing.Size(192, 24)
        Me.txtSoshitsuFugaitoDate.TabIndex = 13
        Me.txtSoshitsuFugaitoDate.TabStop = False
        Me.txtSoshitsuFugaitoDate.Value = New Date(CType(0, Long))
        Me.txtSoshitsuFugaitoDate.Year = 0
        '
        'lblSoshitsuFugaitoDate
        '
        Appearance1001.TextVAlignAsString = "Middle"
        Me.lblSoshitsuFugaitoDate.Appearance = Appearance1001
        Me.lblSoshitsuFugaitoDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuFugaitoDate.Location = New System.Drawing.Point(213, 301)
        Me.lblSoshitsuFugaitoDate.Name = "lblSoshitsuFugaitoDate"
        Me.lblSoshitsuFugaitoDate.Size = New System.Drawing.Size(93, 24)
        Me.lblSoshitsuFugaitoDate.TabIndex = 1739
        Me.lblSoshitsuFugaitoDate.Text = "不該当年月日"
        '
        'chkSoshitsuAge70Kbn
        '
        Appearance1002.TextVAlignAsString = "Middle"
        Me.chkSoshitsuAge70Kbn.Appearance = Appearance1002
        Me.chkSoshitsuAge70Kbn.Location = New System.Drawing.Point(29, 303)
        Me.chkSoshitsuAge70Kbn.Name = "chkSoshitsuAge70Kbn"
        Me.chkSoshitsuAge70Kbn.Size = New System.Drawing.Size(164, 20)
        Me.chkSoshitsuAge70Kbn.TabIndex = 12
        Me.chkSoshitsuAge70Kbn.Text = "70歳以上被用者不該当"
        '
        'lblSoshitsuAge70Kbn
        '
        Appearance1003.TextVAlignAsString = "Middle"
        Me.lblSoshitsuAge70Kbn.Appearance = Appearance1003
        Me.lblSoshitsuAge70Kbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuAge70Kbn.Location = New System.Drawing.Point(12, 273)
        Me.lblSoshitsuAge70Kbn.Name = "lblSoshitsuAge70Kbn"
        Me.lblSoshitsuAge70Kbn.Size = New System.Drawing.Size(107, 24)
        Me.lblSoshitsuAge70Kbn.TabIndex = 1737
        Me.lblSoshitsuAge70Kbn.Text = "＜70歳不該当＞"
        '
        'txtSoshitsuSonotaComment
        '
        Me.txtSoshitsuSonotaComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSoshitsuSonotaComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSoshitsuSonotaComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSoshitsuSonotaComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSoshitsuSonotaComment.Location = New System.Drawing.Point(106, 245)
        Me.txtSoshitsuSonotaComment.MaxLength = 20
        Me.txtSoshitsuSonotaComment.Name = "txtSoshitsuSonotaComment"
        Me.txtSoshitsuSonotaComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSoshitsuSonotaComment.Size = New System.Drawing.Size(172, 24)
        Me.txtSoshitsuSonotaComment.TabIndex = 9
        Me.txtSoshitsuSonotaComment.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'chkSoshitsuSonotaKbn
        '
        Appearance1004.TextVAlignAsString = "Middle"
        Me.chkSoshitsuSonotaKbn.Appearance = Appearance1004
        Me.chkSoshitsuSonotaKbn.Location = New System.Drawing.Point(29, 247)
        Me.chkSoshitsuSonotaKbn.Name = "chkSoshitsuSonotaKbn"
        Me.chkSoshitsuSonotaKbn.Size = New System.Drawing.Size(64, 20)
        Me.chkSoshitsuSonotaKbn.TabIndex = 8
        Me.chkSoshitsuSonotaKbn.Text = "その他"
        '
        'chkSoshitsuKeizokuKbn
        '
        Appearance1005.TextVAlignAsString = "Middle"
        Me.chkSoshitsuKeizokuKbn.Appearance = Appearance1005
        Me.chkSoshitsuKeizokuKbn.Location = New System.Drawing.Point(29, 221)
        Me.chkSoshitsuKeizokuKbn.Name = "chkSoshitsuKeizokuKbn"
        Me.chkSoshitsuKeizokuKbn.Size = New System.Drawing.Size(199, 20)
        Me.chkSoshitsuKeizokuKbn.TabIndex = 7
        Me.chkSoshitsuKeizokuKbn.Text = "退職後の継続再雇用者の喪失"
        '
        'chkSoshitsuMoreThanTwoKbn
        '
        Appearance1006.TextVAlignAsString = "Middle"
        Me.chkSoshitsuMoreThanTwoKbn.Appearance = Appearance1006
        Me.chkSoshitsuMoreThanTwoKbn.Location = New System.Drawing.Point(29, 195)
        Me.chkSoshitsuMoreThanTwoKbn.Name = "chkSoshitsuMoreThanTwoKbn"
        Me.chkSoshitsuMoreThanTwoKbn.Size = New System.Drawing.Size(188, 20)
        Me.chkSoshitsuMoreThanTwoKbn.TabIndex = 6
        Me.chkSoshitsuMoreThanTwoKbn.Text = "二以上事業所勤務者の喪失"
        '
        'lblSoshitsuBiko
        '
        Appearance1007.TextVAlignAsString = "Middle"
        Me.lblSoshitsuBiko.Appearance = Appearance1007
        Me.lblSoshitsuBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuBiko.Location = New System.Drawing.Point(12, 165)
        Me.lblSoshitsuBiko.Name = "lblSoshitsuBiko"
        Me.lblSoshitsuBiko.Size = New System.Drawing.Size(67, 24)
        Me.lblSoshitsuBiko.TabIndex = 1732
        Me.lblSoshitsuBiko.Text = "＜備考＞"
        '
        'chkSoshitsuShogaiKbn
        '
        Appearance1008.TextVAlignAsString = "Middle"
        Me.chkSoshitsuShogaiKbn.Appearance = Appearance1008
        Me.chkSoshitsuShogaiKbn.Location = New System.Drawing.Point(29, 123)
        Me.chkSoshitsuShogaiKbn.Name = "chkSoshitsuShogaiKbn"
        Me.chkSoshitsuShogaiKbn.Size = New System.Drawing.Size(200, 20)
        Me.chkSoshitsuShogaiKbn.TabIndex = 5
        Me.chkSoshitsuShogaiKbn.Text = "障害認定（健康保険のみ喪失）"
        '
        'chkSoshitsuAge75Kbn
        '
        Appearance1009.TextVAlignAsString = "Middle"
        Me.chkSoshitsuAge75Kbn.Appearance = Appearance1009
        Me.chkSoshitsuAge75Kbn.Location = New System.Drawing.Point(29, 97)
        Me.chkSoshitsuAge75Kbn.Name = "chkSoshitsuAge75Kbn"
        Me.chkSoshitsuAge75Kbn.Size = New System.Drawing.Size(200, 20)
        Me.chkSoshitsuAge75Kbn.TabIndex = 4
        Me.chkSoshitsuAge75Kbn.Text = "75歳到達（健康保険のみ喪失）"
        '
        'lblSoshitsuShibo
        '
        Appearance1010.TextVAlignAsString = "Middle"
        Me.lblSoshitsuShibo.Appearance = Appearance1010
        Me.lblSoshitsuShibo.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuShibo.Location = New System.Drawing.Point(306, 68)
        Me.lblSoshitsuShibo.Name = "lblSoshitsuShibo"
        Me.lblSoshitsuShibo.Size = New System.Drawing.Size(40, 24)
        Me.lblSoshitsuShibo.TabIndex = 1729
        Me.lblSoshitsuShibo.Text = "死亡"
        '
        'txtSoshitsuShiboDate
        '
        Me.txtSoshitsuShiboDate.Day = 0
        Me.txtSoshitsuShiboDate.DefaultValue = New Date(CType(0, Long))
        Me.txtSoshitsuShiboDate.Era = ""
        Me.txtSoshitsuShiboDate.EraNumber = 0
        Me.txtSoshitsuShiboDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtSoshitsuShiboDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSoshitsuShiboDate.Location = New System.Drawing.Point(106, 68)
        Me.txtSoshitsuShiboDate.Month = 0
        Me.txtSoshitsuShiboDate.Name = "txtSoshitsuShiboDate"
        Me.txtSoshitsuShiboDate.Size = New System.Drawing.Size(192, 24)
        Me.txtSoshitsuShiboDate.TabIndex = 3
        Me.txtSoshitsuShiboDate.Value = New Date(CType(0, Long))
        Me.txtSoshitsuShiboDate.Year = 0
        '
        'chkSoshitsuShiboKbn
        '
        Appearance1011.TextVAlignAsString = "Middle"
        Me.chkSoshitsuShiboKbn.Appearance = Appearance1011
        Me.chkSoshitsuShiboKbn.Location = New System.Drawing.Point(29, 70)
        Me.chkSoshitsuShiboKbn.Name = "chkSoshitsuShiboKbn"
        Me.chkSoshitsuShiboKbn.Size = New System.Drawing.Size(57, 20)
        Me.chkSoshitsuShiboKbn.TabIndex = 2
        Me.chkSoshitsuShiboKbn.Text = "死亡"
        '
        'lblSoshitsuTaishoku
        '
        Appearance1012.TextVAlignAsString = "Middle"
        Me.lblSoshitsuTaishoku.Appearance = Appearance1012
        Me.lblSoshitsuTaishoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuTaishoku.Location = New System.Drawing.Point(306, 40)
        Me.lblSoshitsuTaishoku.Name = "lblSoshitsuTaishoku"
        Me.lblSoshitsuTaishoku.Size = New System.Drawing.Size(40, 24)
        Me.lblSoshitsuTaishoku.TabIndex = 1726
        Me.lblSoshitsuTaishoku.Text = "退職"
        '
        'txtSoshitsuTaishokuDate
        '
        Me.txtSoshitsuTaishokuDate.Day = 0
        Me.txtSoshitsuTaishokuDate.DefaultValue = New Date(CType(0, Long))
        Me.txtSoshitsuTaishokuDate.Era = ""
        Me.txtSoshitsuTaishokuDate.EraNumber = 0
        Me.txtSoshitsuTaishokuDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtSoshitsuTaishokuDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSoshitsuTaishokuDate.Location = New System.Drawing.Point(106, 40)
        Me.txtSoshitsuTaishokuDate.Month = 0
        Me.txtSoshitsuTaishokuDate.Name = "txtSoshitsuTaishokuDate"
        Me.txtSoshitsuTaishokuDate.Size = New System.Drawing.Size(192, 24)
        Me.txtSoshitsuTaishokuDate.TabIndex = 1
        Me.txtSoshitsuTaishokuDate.Value = New Date(CType(0, Long))
        Me.txtSoshitsuTaishokuDate.Year = 0
        '
        'chkSoshitsuTaishokuKbn
        '
        Appearance1013.TextVAlignAsString = "Middle"
        Me.chkSoshitsuTaishokuKbn.Appearance = Appearance1013
        Me.chkSoshitsuTaishokuKbn.Location = New System.Drawing.Point(29, 42)
        Me.chkSoshitsuTaishokuKbn.Name = "chkSoshitsuTaishokuKbn"
        Me.chkSoshitsuTaishokuKbn.Size = New System.Drawing.Size(70, 20)
        Me.chkSoshitsuTaishokuKbn.TabIndex = 0
        Me.chkSoshitsuTaishokuKbn.Text = "退職等"
        '
        'lblSoshitsuGenin
        '
        Appearance1014.TextVAlignAsString = "Middle"
        Me.lblSoshitsuGenin.Appearance = Appearance1014
        Me.lblSoshitsuGenin.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSoshitsuGenin.Location = New System.Drawing.Point(12, 12)
        Me.lblSoshitsuGenin.Name = "lblSoshitsuGenin"
        Me.lblSoshitsuGenin.Size = New System.Drawing.Size(147, 24)
        Me.lblSoshitsuGenin.TabIndex = 1723
        Me.lblSoshitsuGenin.Text = "＜喪失（不該当）原因＞"
        '
        'tpcSanteiKbn
        '
        Me.tpcSanteiKbn.Controls.Add(Me.pnlSanteiKbn)
        Me.tpcSanteiKbn.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcSanteiKbn.Name = "tpcSanteiKbn"
        Me.tpcSanteiKbn.Size = New System.Drawing.Size(762, 336)
        '
        'pnlSanteiKbn
        '
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiSanteiMonth2)
        Me.pnlSanteiKbn.Controls.Add(Me.txtSanteiSanteiMonth2)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiSanteiMonth1)
        Me.pnlSanteiKbn.Controls.Add(Me.txtSanteiSanteiMonth1)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiiSanteiMonth)
        Me.pnlSanteiKbn.Controls.Add(Me.txtSanteiSonotaComment)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiSonotaKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiShortTimeKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiPartTimeKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiNenkanKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiKyukaKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiNyushaKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiGeppenYoteiKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiMoreThanTwoKbn)
        Me.pnlSanteiKbn.Controls.Add(Me.chkSanteiAge70Kbn)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiBiko)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiSokyuTsuki)
        Me.pnlSanteiKbn.Controls.Add(Me.txtSanteiSokyuMonth)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiSokyuMonth)
        Me.pnlSanteiKbn.Controls.Add(Me.lblSanteiSokyuGaku)
        Me.pnlSanteiKbn.Location = New System.Drawing.Point(0, 0)
        Me.pnlSanteiKbn.Name = "pnlSanteiKbn"
        Me.pnlSanteiKbn.Size = New System.Drawing.Size(762, 335)
        Me.pnlSanteiKbn.TabIndex = 0
        '
        'lblSanteiSanteiMonth2
        '
        Appearance1015.TextVAlignAsString = "Middle"
        Me.lblSanteiSanteiMonth2.Appearance = Appearance1015
        Me.lblSanteiSanteiMonth2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiSanteiMonth2.Location = New System.Drawing.Point(452, 96)
        Me.lblSanteiSanteiMonth2.Name = "lblSanteiSanteiMonth2"
        Me.lblSanteiSanteiMonth2.Size = New System.Drawing.Size(26, 24)
        Me.lblSanteiSanteiMonth2.TabIndex = 1761
        Me.lblSanteiSanteiMonth2.Text = "月"
        '
        'txtSanteiSanteiMonth2
        '
        Me.txtSanteiSanteiMonth2.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtSanteiSanteiMonth2.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSanteiSanteiMonth2.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtSanteiSanteiMonth2.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSanteiSanteiMonth2.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#", "", "", "-", "", "", "")
        Me.txtSanteiSanteiMonth2.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSanteiMonth2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSanteiSanteiMonth2.Format = New GrapeCity.Win.Input.NumberFormat("#", "", "", "-", "", "", "")
        Me.txtSanteiSanteiMonth2.Location = New System.Drawing.Point(405, 96)
        Me.txtSanteiSanteiMonth2.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtSanteiSanteiMonth2.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSanteiSanteiMonth2.Name = "txtSanteiSanteiMonth2"
        Me.txtSanteiSanteiMonth2.ReadOnly = True
        Me.txtSanteiSanteiMonth2.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSanteiSanteiMonth2.Size = New System.Drawing.Size(41, 24)
        Me.txtSanteiSanteiMonth2.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSanteiMonth2.TabIndex = 3
        Me.txtSanteiSanteiMonth2.TabStop = False
        Me.txtSanteiSanteiMonth2.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtSanteiSanteiMonth2.Value = Nothing
        '
        'lblSanteiSanteiMonth1
        '
        Appearance1016.TextVAlignAsString = "Middle"
        Me.lblSanteiSanteiMonth1.Appearance = Appearance1016
        Me.lblSanteiSanteiMonth1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiSanteiMonth1.Location = New System.Drawing.Point(373, 96)
        Me.lblSanteiSanteiMonth1.Name = "lblSanteiSanteiMonth1"
        Me.lblSanteiSanteiMonth1.Size = New System.Drawing.Size(26, 24)
        Me.lblSanteiSanteiMonth1.TabIndex = 1759
        Me.lblSanteiSanteiMonth1.Text = "月"
        '
        'txtSanteiSanteiMonth1
        '
        Me.txtSanteiSanteiMonth1.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSanteiSanteiMonth1.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtSanteiSanteiMonth1.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSanteiSanteiMonth1.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#", "", "", "-", "", "", "")
        Me.txtSanteiSanteiMonth1.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSanteiMonth1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSanteiSanteiMonth1.Format = New GrapeCity.Win.Input.NumberFormat("#", "", "", "-", "", "", "")
        Me.txtSanteiSanteiMonth1.Location = New System.Drawing.Point(326, 96)
        Me.txtSanteiSanteiMonth1.MaxValue = New Decimal(New Integer() {6, 0, 0, 0})
        Me.txtSanteiSanteiMonth1.MinValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtSanteiSanteiMonth1.Name = "txtSanteiSanteiMonth1"
        Me.txtSanteiSanteiMonth1.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSanteiSanteiMonth1.Size = New System.Drawing.Size(41, 24)
        Me.txtSanteiSanteiMonth1.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSanteiMonth1.TabIndex = 2
        Me.txtSanteiSanteiMonth1.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtSanteiSanteiMonth1.Value = Nothing
        '
        'lblSanteiiSanteiMonth
        '
        Appearance1017.TextVAlignAsString = "Middle"
        Me.lblSanteiiSanteiMonth.Appearance = Appearance1017
        Me.lblSanteiiSanteiMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiiSanteiMonth.Location = New System.Drawing.Point(239, 96)
        Me.lblSanteiiSanteiMonth.Name = "lblSanteiiSanteiMonth"
        Me.lblSanteiiSanteiMonth.Size = New System.Drawing.Size(86, 24)
        Me.lblSanteiiSanteiMonth.TabIndex = 1757
        Me.lblSanteiiSanteiMonth.Text = "算定基礎月："
        '
        'txtSanteiSonotaComment
        '
        Me.txtSanteiSonotaComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSanteiSonotaComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSonotaComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSanteiSonotaComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtSanteiSonotaComment.Location = New System.Drawing.Point(94, 304)
        Me.txtSanteiSonotaComment.MaxLength = 22
        Me.txtSanteiSonotaComment.Name = "txtSanteiSonotaComment"
        Me.txtSanteiSonotaComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSanteiSonotaComment.Size = New System.Drawing.Size(184, 24)
        Me.txtSanteiSonotaComment.TabIndex = 12
        Me.txtSanteiSonotaComment.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'chkSanteiSonotaKbn
        '
        Appearance1018.TextVAlignAsString = "Middle"
        Me.chkSanteiSonotaKbn.Appearance = Appearance1018
        Me.chkSanteiSonotaKbn.Location = New System.Drawing.Point(29, 306)
        Me.chkSanteiSonotaKbn.Name = "chkSanteiSonotaKbn"
        Me.chkSanteiSonotaKbn.Size = New System.Drawing.Size(64, 20)
        Me.chkSanteiSonotaKbn.TabIndex = 11
        Me.chkSanteiSonotaKbn.Text = "その他"
        '
        'chkSanteiShortTimeKbn
        '
        Appearance1019.TextVAlignAsString = "Middle"
        Me.chkSanteiShortTimeKbn.Appearance = Appearance1019
        Me.chkSanteiShortTimeKbn.Location = New System.Drawing.Point(29, 228)
        Me.chkSanteiShortTimeKbn.Name = "chkSanteiShortTimeKbn"
        Me.chkSanteiShortTimeKbn.Size = New System.Drawing.Size(240, 20)
        Me.chkSanteiShortTimeKbn.TabIndex = 8
        Me.chkSanteiShortTimeKbn.Text = "短時間労働者（特定適用事業所等）"
        '
        'chkSanteiPartTimeKbn
        '
        Appearance1020.TextVAlignAsString = "Middle"
        Me.chkSanteiPartTimeKbn.Appearance = Appearance1020
        Me.chkSanteiPartTimeKbn.Location = New System.Drawing.Point(29, 254)
        Me.chkSanteiPartTimeKbn.Name = "chkSanteiPartTimeKbn"
        Me.chkSanteiPartTimeKbn.Size = New System.Drawing.Size(61, 20)
        Me.chkSanteiPartTimeKbn.TabIndex = 9
        Me.chkSanteiPartTimeKbn.Text = "パート"
        '
        'chkSanteiNenkanKbn
        '
        Appearance1021.TextVAlignAsString = "Middle"
        Me.chkSanteiNenkanKbn.Appearance = Appearance1021
        Me.chkSanteiNenkanKbn.Location = New System.Drawing.Point(29, 280)
        Me.chkSanteiNenkanKbn.Name = "chkSanteiNenkanKbn"
        Me.chkSanteiNenkanKbn.Size = New System.Drawing.Size(83, 20)
        Me.chkSanteiNenkanKbn.TabIndex = 10
        Me.chkSanteiNenkanKbn.Text = "年間平均"
        '
        'chkSanteiKyukaKbn
        '
        Appearance1022.TextVAlignAsString = "Middle"
        Me.chkSanteiKyukaKbn.Appearance = Appearance1022
        Me.chkSanteiKyukaKbn.Location = New System.Drawing.Point(29, 202)
        Me.chkSanteiKyukaKbn.Name = "chkSanteiKyukaKbn"
        Me.chkSanteiKyukaKbn.Size = New System.Drawing.Size(137, 20)
        Me.chkSanteiKyukaKbn.TabIndex = 7
        Me.chkSanteiKyukaKbn.Text = "病休・育休・休職等"
        '
        'chkSanteiNyushaKbn
        '
        Appearance1023.TextVAlignAsString = "Middle"
        Me.chkSanteiNyushaKbn.Appearance = Appearance1023
        Me.chkSanteiNyushaKbn.Location = New System.Drawing.Point(29, 176)
        Me.chkSanteiNyushaKbn.Name = "chkSanteiNyushaKbn"
        Me.chkSanteiNyushaKbn.Size = New System.Drawing.Size(83, 20)
        Me.chkSanteiNyushaKbn.TabIndex = 6
        Me.chkSanteiNyushaKbn.Text = "途中入社"
        '
        'chkSanteiGeppenYoteiKbn
        '
        Appearance1024.TextVAlignAsString = "Middle"
        Me.chkSanteiGeppenYoteiKbn.Appearance = Appearance1024
        Me.chkSanteiGeppenYoteiKbn.Location = New System.Drawing.Point(29, 150)
        Me.chkSanteiGeppenYoteiKbn.Name = "chkSanteiGeppenYoteiKbn"
        Me.chkSanteiGeppenYoteiKbn.Size = New System.Drawing.Size(110, 20)
        Me.chkSanteiGeppenYoteiKbn.TabIndex = 5
        Me.chkSanteiGeppenYoteiKbn.Text = "月額変更予定"
        '
        'chkSanteiMoreThanTwoKbn
        '
        Appearance1025.TextVAlignAsString = "Middle"
        Me.chkSanteiMoreThanTwoKbn.Appearance = Appearance1025
        Me.chkSanteiMoreThanTwoKbn.Location = New System.Drawing.Point(29, 124)
        Me.chkSanteiMoreThanTwoKbn.Name = "chkSanteiMoreThanTwoKbn"
        Me.chkSanteiMoreThanTwoKbn.Size = New System.Drawing.Size(97, 20)
        Me.chkSanteiMoreThanTwoKbn.TabIndex = 4
        Me.chkSanteiMoreThanTwoKbn.Text = "二以上勤務"
        '
        'chkSanteiAge70Kbn
        '
        Appearance1026.TextVAlignAsString = "Middle"
        Me.chkSanteiAge70Kbn.Appearance = Appearance1026
        Me.chkSanteiAge70Kbn.Location = New System.Drawing.Point(29, 98)
        Me.chkSanteiAge70Kbn.Name = "chkSanteiAge70Kbn"
        Me.chkSanteiAge70Kbn.Size = New System.Drawing.Size(150, 20)
        Me.chkSanteiAge70Kbn.TabIndex = 1
        Me.chkSanteiAge70Kbn.Text = "70歳以上被用者算定"
        '
        'lblSanteiBiko
        '
        Appearance1027.TextVAlignAsString = "Middle"
        Me.lblSanteiBiko.Appearance = Appearance1027
        Me.lblSanteiBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiBiko.Location = New System.Drawing.Point(12, 68)
        Me.lblSanteiBiko.Name = "lblSanteiBiko"
        Me.lblSanteiBiko.Size = New System.Drawing.Size(66, 24)
        Me.lblSanteiBiko.TabIndex = 1746
        Me.lblSanteiBiko.Text = "＜備考＞"
        '
        'lblSanteiSokyuTsuki
        '
        Appearance1028.TextVAlignAsString = "Middle"
        Me.lblSanteiSokyuTsuki.Appearance = Appearance1028
        Me.lblSanteiSokyuTsuki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiSokyuTsuki.Location = New System.Drawing.Point(169, 38)
        Me.lblSanteiSokyuTsuki.Name = "lblSanteiSokyuTsuki"
        Me.lblSanteiSokyuTsuki.Size = New System.Drawing.Size(26, 24)
        Me.lblSanteiSokyuTsuki.TabIndex = 1745
        Me.lblSanteiSokyuTsuki.Text = "月"
        '
        'txtSanteiSokyuMonth
        '
        Me.txtSanteiSokyuMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSanteiSokyuMonth.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtSanteiSokyuMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtSanteiSokyuMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtSanteiSokyuMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSokyuMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSanteiSokyuMonth.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtSanteiSokyuMonth.Location = New System.Drawing.Point(122, 38)
        Me.txtSanteiSokyuMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtSanteiSokyuMonth.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSanteiSokyuMonth.Name = "txtSanteiSokyuMonth"
        Me.txtSanteiSokyuMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtSanteiSokyuMonth.Size = New System.Drawing.Size(41, 24)
        Me.txtSanteiSokyuMonth.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtSanteiSokyuMonth.TabIndex = 0
        Me.txtSanteiSokyuMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtSanteiSokyuMonth.Value = Nothing
        '
        'lblSanteiSokyuMonth
        '
        Appearance1029.TextVAlignAsString = "Middle"
        Me.lblSanteiSokyuMonth.Appearance = Appearance1029
        Me.lblSanteiSokyuMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiSokyuMonth.Location = New System.Drawing.Point(35, 38)
        Me.lblSanteiSokyuMonth.Name = "lblSanteiSokyuMonth"
        Me.lblSanteiSokyuMonth.Size = New System.Drawing.Size(86, 24)
        Me.lblSanteiSokyuMonth.TabIndex = 1725
        Me.lblSanteiSokyuMonth.Text = "遡及支払月："
        '
        'lblSanteiSokyuGaku
        '
        Appearance1030.TextVAlignAsString = "Middle"
        Me.lblSanteiSokyuGaku.Appearance = Appearance1030
        Me.lblSanteiSokyuGaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblSanteiSokyuGaku.Location = New System.Drawing.Point(12, 12)
        Me.lblSanteiSokyuGaku.Name = "lblSanteiSokyuGaku"
        Me.lblSanteiSokyuGaku.Size = New System.Drawing.Size(107, 24)
        Me.lblSanteiSokyuGaku.TabIndex = 1724
        Me.lblSanteiSokyuGaku.Text = "＜遡及支払額＞"
        '
        'tpcGeppenKbn
        '
        Me.tpcGeppenKbn.Controls.Add(Me.pnlGeppenKbn)
        Me.tpcGeppenKbn.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcGeppenKbn.Name = "tpcGeppenKbn"
        Me.tpcGeppenKbn.Size = New System.Drawing.Size(762, 336)
        '
        'pnlGeppenKbn
        '
        Me.pnlGeppenKbn.Controls.Add(Me.txtGeppenSonotaComment)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenSonotaKbn)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenKenpoGeppenKbn)
        Me.pnlGeppenKbn.Controls.Add(Me.txtGeppenShokokyuComment)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenShokokyuKbn)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenShortTimeKbn)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenMoreThanTwoKbn)
        Me.pnlGeppenKbn.Controls.Add(Me.chkGeppenAge70Kbn)
        Me.pnlGeppenKbn.Controls.Add(Me.lblGeppenBiko)
        Me.pnlGeppenKbn.Controls.Add(Me.lblGeppenSokyuTsuki)
        Me.pnlGeppenKbn.Controls.Add(Me.txtGeppenSokyuMonth)
        Me.pnlGeppenKbn.Controls.Add(Me.lblGeppenSokyuMonth)
        Me.pnlGeppenKbn.Controls.Add(Me.lblGeppenSokyuGaku)
        Me.pnlGeppenKbn.Location = New System.Drawing.Point(0, 0)
        Me.pnlGeppenKbn.Name = "pnlGeppenKbn"
        Me.pnlGeppenKbn.Size = New System.Drawing.Size(762, 335)
        Me.pnlGeppenKbn.TabIndex = 0
        '
        'txtGeppenSonotaComment
        '
        Me.txtGeppenSonotaComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtGeppenSonotaComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGeppenSonotaComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtGeppenSonotaComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGeppenSonotaComment.Location = New System.Drawing.Point(94, 226)
        Me.txtGeppenSonotaComment.MaxLength = 22
        Me.txtGeppenSonotaComment.Name = "txtGeppenSonotaComment"
        Me.txtGeppenSonotaComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtGeppenSonotaComment.Size = New System.Drawing.Size(184, 24)
        Me.txtGeppenSonotaComment.TabIndex = 8
        Me.txtGeppenSonotaComment.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'chkGeppenSonotaKbn
        '
        Appearance1031.TextVAlignAsString = "Middle"
        Me.chkGeppenSonotaKbn.Appearance = Appearance1031
        Me.chkGeppenSonotaKbn.Location = New System.Drawing.Point(29, 228)
        Me.chkGeppenSonotaKbn.Name = "chkGeppenSonotaKbn"
        Me.chkGeppenSonotaKbn.Size = New System.Drawing.Size(64, 20)
        Me.chkGeppenSonotaKbn.TabIndex = 7
        Me.chkGeppenSonotaKbn.Text = "その他"
        '
        'chkGeppenKenpoGeppenKbn
        '
        Appearance1032.TextVAlignAsString = "Middle"
        Me.chkGeppenKenpoGeppenKbn.Appearance = Appearance1032
        Me.chkGeppenKenpoGeppenKbn.Location = New System.Drawing.Point(29, 202)
        Me.chkGeppenKenpoGeppenKbn.Name = "chkGeppenKenpoGeppenKbn"
        Me.chkGeppenKenpoGeppenKbn.Size = New System.Drawing.Size(318, 20)
        Me.chkGeppenKenpoGeppenKbn.TabIndex = 6
        Me.chkGeppenKenpoGeppenKbn.Text = "健康保険のみ月額変更（70歳到達時の契約変更等）"
        '
        'txtGeppenShokokyuComment
        '
        Me.txtGeppenShokokyuComment.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtGeppenShokokyuComment.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGeppenShokokyuComment.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtGeppenShokokyuComment.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.txtGeppenShokokyuComment.Location = New System.Drawing.Point(158, 174)
        Me.txtGeppenShokokyuComment.MaxLength = 28
        Me.txtGeppenShokokyuComment.Name = "txtGeppenShokokyuComment"
        Me.txtGeppenShokokyuComment.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtGeppenShokokyuComment.Size = New System.Drawing.Size(231, 24)
        Me.txtGeppenShokokyuComment.TabIndex = 5
        Me.txtGeppenShokokyuComment.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'chkGeppenShokokyuKbn
        '
        Appearance1033.TextVAlignAsString = "Middle"
        Me.chkGeppenShokokyuKbn.Appearance = Appearance1033
        Me.chkGeppenShokokyuKbn.Location = New System.Drawing.Point(29, 176)
        Me.chkGeppenShokokyuKbn.Name = "chkGeppenShokokyuKbn"
        Me.chkGeppenShokokyuKbn.Size = New System.Drawing.Size(128, 20)
        Me.chkGeppenShokokyuKbn.TabIndex = 4
        Me.chkGeppenShokokyuKbn.Text = "昇給・降給の理由"
        '
        'chkGeppenShortTimeKbn
        '
        Appearance1034.TextVAlignAsString = "Middle"
        Me.chkGeppenShortTimeKbn.Appearance = Appearance1034
        Me.chkGeppenShortTimeKbn.Location = New System.Drawing.Point(29, 150)
        Me.chkGeppenShortTimeKbn.Name = "chkGeppenShortTimeKbn"
        Me.chkGeppenShortTimeKbn.Size = New System.Drawing.Size(240, 20)
        Me.chkGeppenShortTimeKbn.TabIndex = 3
        Me.chkGeppenShortTimeKbn.Text = "短時間労働者（特定適用事業所等）"
        '
        'chkGeppenMoreThanTwoKbn
        '
        Appearance1035.TextVAlignAsString = "Middle"
        Me.chkGeppenMoreThanTwoKbn.Appearance = Appearance1035
        Me.chkGeppenMoreThanTwoKbn.Location = New System.Drawing.Point(29, 124)
        Me.chkGeppenMoreThanTwoKbn.Name = "chkGeppenMoreThanTwoKbn"
        Me.chkGeppenMoreThanTwoKbn.Size = New System.Drawing.Size(97, 20)
        Me.chkGeppenMoreThanTwoKbn.TabIndex = 2
        Me.chkGeppenMoreThanTwoKbn.Text = "二以上勤務"
        '
        'chkGeppenAge70Kbn
        '
        Appearance1036.TextVAlignAsString = "Middle"
        Me.chkGeppenAge70Kbn.Appearance = Appearance1036
        Me.chkGeppenAge70Kbn.Location = New System.Drawing.Point(29, 98)
        Me.chkGeppenAge70Kbn.Name = "chkGeppenAge70Kbn"
        Me.chkGeppenAge70Kbn.Size = New System.Drawing.Size(177, 20)
        Me.chkGeppenAge70Kbn.TabIndex = 1
        Me.chkGeppenAge70Kbn.Text = "70歳以上被用者月額変更"
        '
        'lblGeppenBiko
        '
        Appearance1037.TextVAlignAsString = "Middle"
        Me.lblGeppenBiko.Appearance = Appearance1037
        Me.lblGeppenBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblGeppenBiko.Location = New System.Drawing.Point(12, 68)
        Me.lblGeppenBiko.Name = "lblGeppenBiko"
        Me.lblGeppenBiko.Size = New System.Drawing.Size(66, 24)
        Me.lblGeppenBiko.TabIndex = 1747
        Me.lblGeppenBiko.Text = "＜備考＞"
        '
        'lblGeppenSokyuTsuki
        '
        Appearance1038.TextVAlignAsString = "Middle"
        Me.lblGeppenSokyuTsuki.Appearance = Appearance1038
        Me.lblGeppenSokyuTsuki.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblGeppenSokyuTsuki.Location = New System.Drawing.Point(169, 38)
        Me.lblGeppenSokyuTsuki.Name = "lblGeppenSokyuTsuki"
        Me.lblGeppenSokyuTsuki.Size = New System.Drawing.Size(26, 24)
        Me.lblGeppenSokyuTsuki.TabIndex = 1746
        Me.lblGeppenSokyuTsuki.Text = "月"
        '
        'txtGeppenSokyuMonth
        '
        Me.txtGeppenSokyuMonth.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGeppenSokyuMonth.ClearAction = GrapeCity.Win.Input.ClearAction.EmptyValue
        Me.txtGeppenSokyuMonth.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtGeppenSokyuMonth.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("##", "", "", "-", "", "", "")
        Me.txtGeppenSokyuMonth.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGeppenSokyuMonth.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtGeppenSokyuMonth.Format = New GrapeCity.Win.Input.NumberFormat("##", "", "", "-", "", "", "")
        Me.txtGeppenSokyuMonth.Location = New System.Drawing.Point(122, 38)
        Me.txtGeppenSokyuMonth.MaxValue = New Decimal(New Integer() {12, 0, 0, 0})
        Me.txtGeppenSokyuMonth.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtGeppenSokyuMonth.Name = "txtGeppenSokyuMonth"
        Me.txtGeppenSokyuMonth.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), CType(1024, GrapeCity.Win.Input.KeyActions), GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtGeppenSokyuMonth.Size = New System.Drawing.Size(41, 24)
        Me.txtGeppenSokyuMonth.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtGeppenSokyuMonth.TabIndex = 0
        Me.txtGeppenSokyuMonth.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        Me.txtGeppenSokyuMonth.Value = Nothing
        '
        'lblGeppenSokyuMonth
        '
        Appearance1039.TextVAlignAsString = "Middle"
        Me.lblGeppenSokyuMonth.Appearance = Appearance1039
        Me.lblGeppenSokyuMonth.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblGeppenSokyuMonth.Location = New System.Drawing.Point(35, 38)
        Me.lblGeppenSokyuMonth.Name = "lblGeppenSokyuMonth"
        Me.lblGeppenSokyuMonth.Size = New System.Drawing.Size(86, 24)
        Me.lblGeppenSokyuMonth.TabIndex = 1726
        Me.lblGeppenSokyuMonth.Text = "遡及支払月："
        '
        'lblGeppenSokyuGaku
        '
        Appearance1040.TextVAlignAsString = "Middle"
        Me.lblGeppenSokyuGaku.Appearance = Appearance1040
        Me.lblGeppenSokyuGaku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblGeppenSokyuGaku.Location = New System.Drawing.Point(12, 12)
        Me.lblGeppenSokyuGaku.Name = "lblGeppenSokyuGaku"
        Me.lblGeppenSokyuGaku.Size = New System.Drawing.Size(107, 24)
        Me.lblGeppenSokyuGaku.TabIndex = 1725
        Me.lblGeppenSokyuGaku.Text = "＜遡及支払額＞"
        '
        'tpcShoyoKbn
        '
        Me.tpcShoyoKbn.Controls.Add(Me.pnlShoyoKbn)
        Me.tpcShoyoKbn.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcShoyoKbn.Name = "tpcShoyoKbn"
        Me.tpcShoyoKbn.Size = New System.Drawing.Size(762, 336)
        '
        'pnlShoyoKbn
        '
        Me.pnlShoyoKbn.Controls.Add(Me.txtShoyoFirstDate)
        Me.pnlShoyoKbn.Controls.Add(Me.lblShoyoFirstDate)
        Me.pnlShoyoKbn.Controls.Add(Me.chkShoyoShoyoGassanKbn)
        Me.pnlShoyoKbn.Controls.Add(Me.chkShoyoMoreThanTwoKbn)
        Me.pnlShoyoKbn.Controls.Add(Me.chkShoyoAge70Kbn)
        Me.pnlShoyoKbn.Controls.Add(Me.lblShoyoBiko)
        Me.pnlShoyoKbn.Location = New System.Drawing.Point(0, 0)
        Me.pnlShoyoKbn.Name = "pnlShoyoKbn"
        Me.pnlShoyoKbn.Size = New System.Drawing.Size(762, 335)
        Me.pnlShoyoKbn.TabIndex = 0
        '
        'txtShoyoFirstDate
        '
        Me.txtShoyoFirstDate.Day = 0
        Me.txtShoyoFirstDate.DefaultValue = New Date(CType(0, Long))
        Me.txtShoyoFirstDate.Era = ""
        Me.txtShoyoFirstDate.EraNumber = 0
        Me.txtShoyoFirstDate.EraRangeDate = New Date(CType(0, Long))
        Me.txtShoyoFirstDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoyoFirstDate.Location = New System.Drawing.Point(309, 92)
        Me.txtShoyoFirstDate.Month = 0
        Me.txtShoyoFirstDate.Name = "txtShoyoFirstDate"
        Me.txtShoyoFirstDate.Size = New System.Drawing.Size(192, 24)
        Me.txtShoyoFirstDate.TabIndex = 3
        Me.txtShoyoFirstDate.Value = New Date(CType(0, Long))
        Me.txtShoyoFirstDate.Year = 0
        '
        'lblShoyoFirstDate
        '
        Appearance1041.TextVAlignAsString = "Middle"
        Me.lblShoyoFirstDate.Appearance = Appearance1041
        Me.lblShoyoFirstDate.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoFirstDate.Location = New System.Drawing.Point(222, 92)
        Me.lblShoyoFirstDate.Name = "lblShoyoFirstDate"
        Me.lblShoyoFirstDate.Size = New System.Drawing.Size(86, 24)
        Me.lblShoyoFirstDate.TabIndex = 1727
        Me.lblShoyoFirstDate.Text = "初回支払日："
        '
        'chkShoyoShoyoGassanKbn
        '
        Me.chkShoyoShoyoGassanKbn.Location = New System.Drawing.Point(29, 94)
        Me.chkShoyoShoyoGassanKbn.Name = "chkShoyoShoyoGassanKbn"
        Me.chkShoyoShoyoGassanKbn.Size = New System.Drawing.Size(148, 20)
        Me.chkShoyoShoyoGassanKbn.TabIndex = 2
        Me.chkShoyoShoyoGassanKbn.Text = "同一月内の賞与合算"
        '
        'chkShoyoMoreThanTwoKbn
        '
        Me.chkShoyoMoreThanTwoKbn.Location = New System.Drawing.Point(29, 68)
        Me.chkShoyoMoreThanTwoKbn.Name = "chkShoyoMoreThanTwoKbn"
        Me.chkShoyoMoreThanTwoKbn.Size = New System.Drawing.Size(150, 20)
        Me.chkShoyoMoreThanTwoKbn.TabIndex = 1
        Me.chkShoyoMoreThanTwoKbn.Text = "二以上勤務被保険者"
        '
        'chkShoyoAge70Kbn
        '
        Me.chkShoyoAge70Kbn.Location = New System.Drawing.Point(29, 42)
        Me.chkShoyoAge70Kbn.Name = "chkShoyoAge70Kbn"
        Me.chkShoyoAge70Kbn.Size = New System.Drawing.Size(150, 20)
        Me.chkShoyoAge70Kbn.TabIndex = 0
        Me.chkShoyoAge70Kbn.Text = "70歳以上被用者賞与"
        '
        'lblShoyoBiko
        '
        Appearance1042.TextVAlignAsString = "Middle"
        Me.lblShoyoBiko.Appearance = Appearance1042
        Me.lblShoyoBiko.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShoyoBiko.Location = New System.Drawing.Point(12, 12)
        Me.lblShoyoBiko.Name = "lblShoyoBiko"
        Me.lblShoyoBiko.Size = New System.Drawing.Size(67, 24)
        Me.lblShoyoBiko.TabIndex = 1723
        Me.lblShoyoBiko.Text = "＜備考＞"
        '
        'lblShainName
        '
        Appearance1043.TextVAlignAsString = "Middle"
        Me.lblShainName.Appearance = Appearance1043
        Me.lblShainName.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShainName.Location = New System.Drawing.Point(200, 32)
        Me.lblShainName.Name = "lblShainName"
        Me.lblShainName.Size = New System.Drawing.Size(272, 24)
        Me.lblShainName.TabIndex = 1724
        '
        'lblBukaName
        '
        Appearance1044.TextVAlignAsString = "Middle"
        Me.lblBukaName.Appearance = Appearance1044
        Me.lblBukaName.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblBukaName.Location = New System.Drawing.Point(200, 56)
        Me.lblBukaName.Name = "lblBukaName"
        Me.lblBukaName.Size = New System.Drawing.Size(272, 24)
        Me.lblBukaName.TabIndex = 1723
        '
        'txtShainCode
        '
        Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShainCode.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShainCode.Location = New System.Drawing.Point(136, 32)
        Me.txtShainCode.Name = "txtShainCode"
        Me.txtShainCode.ReadOnly = True
        Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
        Me.txtShainCode.TabIndex = 0
        Me.txtShainCode.TabStop = False
        Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'lblColon1
        '
        Appearance1045.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance1045
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(112, 32)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1722
        Me.lblColon1.Text = "："
        '
        'lblShainCode
        '
        Appearance1046.TextVAlignAsString = "Middle"
        Me.lblShainCode.Appearance = Appearance1046
        Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainCode.JustifyFull = True
        Me.lblShainCode.Location = New System.Drawing.Point(32, 32)
        Me.lblShainCode.Name = "lblShainCode"
        Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
        Me.lblShainCode.TabIndex = 1721
        Me.lblShainCode.Text = "社員コード"
        '
        'lblMainTitle
        '
        Appearance1047.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1047
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 8)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(224, 24)
        Me.lblMainTitle.TabIndex = 1720
        Me.lblMainTitle.Text = "○○保険資格詳細情報"
        '
        'lblShikakuShutokuKbn
        '
        Appearance1048.TextVAlignAsString = "Middle"
        Me.lblShikakuShutokuKbn.Appearance = Appearance1048
        Me.lblShikakuShutokuKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShikakuShutokuKbn.JustifyFull = True
        Me.lblShikakuShutokuKbn.Location = New System.Drawing.Point(56, 88)
        Me.lblShikakuShutokuKbn.Name = "lblShikakuShutokuKbn"
        Me.lblShikakuShutokuKbn.Size = New System.Drawing.Size(120, 24)
        Me.lblShikakuShutokuKbn.TabIndex = 1725
        Me.lblShikakuShutokuKbn.Text = "資格取得状態"
        '
        'gpbShutoku
        '
        Me.gpbShutoku.Controls.Add(Me.txtShutoku)
        Me.gpbShutoku.Controls.Add(Me.lblColon3)
        Me.gpbShutoku.Controls.Add(Me.lblShutoku)
        Me.gpbShutoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance1049.ForeColor = System.Drawing.Color.Blue
        Me.gpbShutoku.HeaderAppearance = Appearance1049
        Me.gpbShutoku.Location = New System.Drawing.Point(40, 120)
        Me.gpbShutoku.Name = "gpbShutoku"
        Me.gpbShutoku.Size = New System.Drawing.Size(360, 72)
        Me.gpbShutoku.TabIndex = 2
        Me.gpbShutoku.Text = "資格取得情報"
        '
        'txtShutoku
        '
        Me.txtShutoku.Day = 0
        Me.txtShutoku.DefaultValue = New Date(CType(0, Long))
        Me.txtShutoku.Era = ""
        Me.txtShutoku.EraNumber = 0
        Me.txtShutoku.EraRangeDate = New Date(CType(0, Long))
        Me.txtShutoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShutoku.Location = New System.Drawing.Point(152, 32)
        Me.txtShutoku.Month = 0
        Me.txtShutoku.Name = "txtShutoku"
        Me.txtShutoku.Size = New System.Drawing.Size(192, 24)
        Me.txtShutoku.TabIndex = 0
        Me.txtShutoku.Value = New Date(CType(0, Long))
        Me.txtShutoku.Year = 0
        '
        'lblColon3
        '
        Appearance1050.TextVAlignAsString = "Middle"
        Me.lblColon3.Appearance = Appearance1050
        Me.lblColon3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon3.JustifyFull = True
        Me.lblColon3.Location = New System.Drawing.Point(128, 32)
        Me.lblColon3.Name = "lblColon3"
        Me.lblColon3.Size = New System.Drawing.Size(16, 24)
        Me.lblColon3.TabIndex = 100
        Me.lblColon3.Text = "："
        '
        'lblShutoku
        '
        Appearance1051.TextVAlignAsString = "Middle"
        Me.lblShutoku.Appearance = Appearance1051
        Me.lblShutoku.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblShutoku.JustifyFull = True
        Me.lblShutoku.Location = New System.Drawing.Point(16, 32)
        Me.lblShutoku.Name = "lblShutoku"
        Me.lblShutoku.Size = New System.Drawing.Size(104, 24)
        Me.lblShutoku.TabIndex = 100
        Me.lblShutoku.Text = "取得（予定）日"
        '
        'grpSoshitsu
        '
        Me.grpSoshitsu.Controls.Add(Me.txtSoshitsu)
        Me.grpSoshitsu.Controls.Add(Me.lblColon4)
        Me.grpSoshitsu.Controls.Add(Me.lblSoshitsu)
        Me.grpSoshitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Appearance1052.ForeColor = System.Drawing.Color.Blue
        Me.grpSoshitsu.HeaderAppearance = Appearance1052
        Me.grpSoshitsu.Location = New System.Drawing.Point(446, 120)
        Me.grpSoshitsu.Name = "grpSoshitsu"
        Me.grpSoshitsu.Size = New System.Drawing.Size(360, 72)
        Me.grpSoshitsu.TabIndex = 3
        Me.grpSoshitsu.Text = "資格喪失情報"
        '
        'txtSoshitsu
        '
        Me.txtSoshitsu.Day = 0
        Me.txtSoshitsu.DefaultValue = New Date(CType(0, Long))
        Me.txtSoshitsu.Era = ""
        Me.txtSoshitsu.EraNumber = 0
        Me.txtSoshitsu.EraRangeDate = New Date(CType(0, Long))
        Me.txtSoshitsu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtSoshitsu.Location = New System.Drawing.Point(152, 32)
        Me.txtSoshitsu.Month = 0
        Me.txtSoshitsu.Name = "txtSoshitsu"
        Me.txtSoshitsu.Size = New System.Drawing.Size(192, 24)
        Me.txtSoshitsu.TabIndex = 0
        Me.txtSoshitsu.Value = New Date(CType(0, Long))
        Me.txtSoshitsu.Year = 0
        '
        'lblColon4
        '
        Appearance1053.TextVAlignAsString = "Middle"
        Me.lblColon4.Appearance = Appearance1053
        Me.lblColon4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblColon4.JustifyFull = True
        Me.lblColon4.Location = New System.Drawing.Point(128, 32)
        Me.lblColon4.Name = "lblColon4"
        Me.lblColon4.Size = New System.Drawing.Size(16, 24)
        Me.lblColon4.TabIndex = 100
        Me.lblColon4.Text = "："
        '
        'lblSoshitsu
        '
        Appearance1054.TextVAlignAsString = "Middle"
        Me.lblSoshitsu.Appearance = Appearance1054
        Me.lblSoshitsu.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSoshitsu.JustifyFull = True
        Me.lblSoshitsu.Location = New System.Drawing.Point(16, 32)
        Me.lblSoshitsu.Name = "lblSoshitsu"
        Me.lblSoshitsu.Size = New System.Drawing.Size(104, 24)
        Me.lblSoshitsu.TabIndex = 100
        Me.lblSoshitsu.Text = "喪失（予定）日"
        '
        'lblColon2
        '
        Appearance1055.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance1055
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(184, 88)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1728
        Me.lblColon2.Text = "："
        '
        'btnClose
        '
        Me.btnClose.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnClose.ExecuteEnterClick = False
        Me.btnClose.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(718, 634)
        Me.btnClose.MoveShiftEnter = True
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 32)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'txtShikakuShutokuKbn
        '
        Me.txtShikakuShutokuKbn.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
        Me.txtShikakuShutokuKbn.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtShikakuShutokuKbn.ControlEffect = GrapeCity.Win.Input.ControlEffect.Flat
        Me.txtShikakuShutokuKbn.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.None, False, GrapeCity.Win.Input.Visibility.NotShown, System.Windows.Forms.FlatStyle.System)
        Me.txtShikakuShutokuKbn.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShikakuShutokuKbn.Location = New System.Drawing.Point(208, 88)
        Me.txtShikakuShutokuKbn.Name = "txtShikakuShutokuKbn"
        Me.txtShikakuShutokuKbn.ReadOnly = True
        Me.txtShikakuShutokuKbn.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.MoveNext, GrapeCity.Win.Input.KeyActions.MovePrevious})
        Me.txtShikakuShutokuKbn.Size = New System.Drawing.Size(96, 24)
        Me.txtShikakuShutokuKbn.TabIndex = 1
        Me.txtShikakuShutokuKbn.TabStop = False
        Me.txtShikakuShutokuKbn.TextVAlign = GrapeCity.Win.Input.AlignVertical.Bottom
        '
        'lblKoyoSoshitsu1
        '
        Appearance1056.ForeColor = System.Drawing.Color.Red
        Appearance1056.TextVAlignAsString = "Middle"
        Me.lblKoyoSoshitsu1.Appearance = Appearance1056
        Me.lblKoyoSoshitsu1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoSoshitsu1.Location = New System.Drawing.Point(462, 200)
        Me.lblKoyoSoshitsu1.Name = "lblKoyoSoshitsu1"
        Me.lblKoyoSoshitsu1.Size = New System.Drawing.Size(325, 18)
        Me.lblKoyoSoshitsu1.TabIndex = 1731
        Me.lblKoyoSoshitsu1.Text = "｢喪失(予定)日｣は、生年月日を入力すると表示されます。"
        '
        'lblKoyoSoshitsu2
        '
        Appearance1057.ForeColor = System.Drawing.Color.Red
        Appearance1057.TextVAlignAsString = "Middle"
        Me.lblKoyoSoshitsu2.Appearance = Appearance1057
        Me.lblKoyoSoshitsu2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoSoshitsu2.Location = New System.Drawing.Point(462, 216)
        Me.lblKoyoSoshitsu2.Name = "lblKoyoSoshitsu2"
        Me.lblKoyoSoshitsu2.Size = New System.Drawing.Size(356, 18)
        Me.lblKoyoSoshitsu2.TabIndex = 1732
        Me.lblKoyoSoshitsu2.Text = "平成31年度までの高年齢免除の雇用保険を徴収したい場合は、"
        '
        'lblKoyoSoshitsu3
        '
        Appearance1058.ForeColor = System.Drawing.Color.Red
        Appearance1058.TextVAlignAsString = "Middle"
        Me.lblKoyoSoshitsu3.Appearance = Appearance1058
        Me.lblKoyoSoshitsu3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblKoyoSoshitsu3.Location = New System.Drawing.Point(462, 232)
        Me.lblKoyoSoshitsu3.Name = "lblKoyoSoshitsu3"
        Me.lblKoyoSoshitsu3.Size = New System.Drawing.Size(325, 18)
        Me.lblKoyoSoshitsu3.TabIndex = 1733
        Me.lblKoyoSoshitsu3.Text = "｢喪失(予定)日｣の""元号""""年""""月""""日""を消してください。"
        '
        'mstShahoKbn
        '
        Appearance1059.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(189, Byte), Integer))
        Appearance1059.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(189, Byte), Integer))
        Me.mstShahoKbn.ActiveTabAppearance = Appearance1059
        Me.mstShahoKbn.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.mstShahoKbn.Controls.Add(Me.tpcShutokuKbn)
        Me.mstShahoKbn.Controls.Add(Me.tpcSoshitsuKbn)
        Me.mstShahoKbn.Controls.Add(Me.tpcSanteiKbn)
        Me.mstShahoKbn.Controls.Add(Me.tpcGeppenKbn)
        Me.mstShahoKbn.Controls.Add(Me.tpcShoyoKbn)
        Me.mstShahoKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mstShahoKbn.Location = New System.Drawing.Point(40, 256)
        Me.mstShahoKbn.Name = "mstShahoKbn"
        Me.mstShahoKbn.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.mstShahoKbn.Size = New System.Drawing.Size(766, 362)
        Me.mstShahoKbn.TabIndex = 4
        Appearance1060.BackColor = System.Drawing.Color.White
        Appearance1060.BackColor2 = System.Drawing.Color.White
        UltraTab1.Appearance = Appearance1060
        UltraTab1.FixedWidth = 96
        UltraTab1.TabPage = Me.tpcShutokuKbn
        UltraTab1.Text = "資格取得届"
        Appearance1061.BackColor = System.Drawing.Color.White
        Appearance1061.BackColor2 = System.Drawing.Color.White
        UltraTab2.Appearance = Appearance1061
        UltraTab2.FixedWidth = 96
        UltraTab2.TabPage = Me.tpcSoshitsuKbn
        UltraTab2.Text = "資格喪失届"
        Appearance1062.BackColor = System.Drawing.Color.White
        Appearance1062.BackColor2 = System.Drawing.Color.White
        UltraTab3.Appearance = Appearance1062
        UltraTab3.FixedWidth = 96
        UltraTab3.TabPage = Me.tpcSanteiKbn
        UltraTab3.Text = "算定基礎届"
        Appearance1063.BackColor = System.Drawing.Color.White
        Appearance1063.BackColor2 = System.Drawing.Color.White
        UltraTab4.Appearance = Appearance1063
        UltraTab4.FixedWidth = 96
        UltraTab4.TabPage = Me.tpcGeppenKbn
        UltraTab4.Text = "月額変更届"
        Appearance1064.BackColor = System.Drawing.Color.White
        Appearance1064.BackColor2 = System.Drawing.Color.White
        UltraTab5.Appearance = Appearance1064
        UltraTab5.FixedWidth = 96
        UltraTab5.TabPage = Me.tpcShoyoKbn
        UltraTab5.Text = "賞与支払届"
        Me.mstShahoKbn.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.mstShahoKbn.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(762, 336)
        '
        'frmNkyHokenShikakuDetail
        '
        Me.ClientSize = New System.Drawing.Size(844, 682)
        Me.Controls.Add(Me.mstShahoKbn)
        Me.Controls.Add(Me.lblKoyoSoshitsu3)
        Me.Controls.Add(Me.lblKoyoSoshitsu2)
        Me.Controls.Add(Me.lblKoyoSoshitsu1)
        Me.Controls.Add(Me.txtShikakuShutokuKbn)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblColon2)
        Me.Controls.Add(Me.grpSoshitsu)
        Me.Controls.Add(Me.gpbShutoku)
        Me.Controls.Add(Me.lblShikakuShutokuKbn)
        Me.Controls.Add(Me.lblShainName)
        Me.Controls.Add(Me.lblBukaName)
        Me.Controls.Add(Me.txtShainCode)
        Me.Controls.Add(Me.lblColon1)
        Me.Controls.Add(Me.lblShainCode)
        Me.Controls.Add(Me.lblMainTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmNkyHokenShikakuDetail"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "○○保険資格詳細情報"
        Me.tpcShutokuKbn.ResumeLayout(False)
        Me.pnlShutokuKbn.ResumeLayout(False)
        CType(Me.chkShutokuKakuninsho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShutokuShortTimeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutokuRiyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShutokuSonotaComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShutokuSonotaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShutokuKeizokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShutokuMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShutokuAge70Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpcSoshitsuKbn.ResumeLayout(False)
        Me.pnlSoshitsuKbn.ResumeLayout(False)
        CType(Me.chkSoshitsuShakaiHosho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoshitsuKaishuFuno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoshitsuKaishuTempu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuAge70Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSoshitsuSonotaComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuSonotaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuKeizokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuShogaiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuAge75Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuShiboKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoshitsuTaishokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpcSanteiKbn.ResumeLayout(False)
        Me.pnlSanteiKbn.ResumeLayout(False)
        CType(Me.txtSanteiSanteiMonth2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSanteiSanteiMonth1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSanteiSonotaComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiSonotaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiShortTimeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiPartTimeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiNenkanKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiKyukaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiNyushaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiGeppenYoteiKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSanteiAge70Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSanteiSokyuMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpcGeppenKbn.ResumeLayout(False)
        Me.pnlGeppenKbn.ResumeLayout(False)
        CType(Me.txtGeppenSonotaComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenSonotaKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenKenpoGeppenKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeppenShokokyuComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenShokokyuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenShortTimeKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGeppenAge70Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGeppenSokyuMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpcShoyoKbn.ResumeLayout(False)
        Me.pnlShoyoKbn.ResumeLayout(False)
        CType(Me.chkShoyoShoyoGassanKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShoyoMoreThanTwoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkShoyoAge70Kbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbShutoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbShutoku.ResumeLayout(False)
        CType(Me.grpSoshitsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSoshitsu.ResumeLayout(False)
        CType(Me.txtShikakuShutokuKbn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mstShahoKbn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mstShahoKbn.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class

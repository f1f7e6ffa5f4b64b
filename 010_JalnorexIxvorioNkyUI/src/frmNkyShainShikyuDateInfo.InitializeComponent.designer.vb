Partial Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyShainShikyuDateInfo))
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.txtShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor()
    Me.lblColon1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShainCode = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblMainTitle = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.gpbShikyubi = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.lin7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lin9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblDay12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShikyubiMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.lblShikyubi1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.btnCalendar1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.gpbShoyo = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.JalnorexLine1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLabel1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiDay5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiMonth5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLabel4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiDay4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiMonth4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLabel7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiDay3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiMonth3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLabel10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiDay2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiMonth2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLabel13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiDay1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.txtShoyobiMonth1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexResultNumericEditor()
    Me.JalnorexLabel15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.btnCalendar13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.btnCalendar17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexDateTimeEditor()
    Me.lblShainName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblBukaName = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.gpbKyuyoGenzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.txtKyuyoGenzeiZan12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiZan6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine35 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.txtKyuyoGenzeiGaku11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtKyuyoGenzeiGaku6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine13 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine14 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine15 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine16 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine17 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine18 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine19 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine20 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine21 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine22 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine23 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine24 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine25 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblKyuyoGenzei12 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei11 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei10 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei9 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei8 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei7 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei6 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzei1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.gpbShoyoGenzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox()
    Me.txtShoyoGenzeiZan1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiZan2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiZan3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiZan4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiZan5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine36 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.txtShoyoGenzeiGaku4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiGaku5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.txtShoyoGenzeiGaku2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine26 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.txtShoyoGenzeiGaku3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine27 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.txtShoyoGenzeiGaku1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor()
    Me.JalnorexLine28 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine29 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine30 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine31 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine32 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine33 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.JalnorexLine34 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblShikyukaiR5 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShikyukaiR4 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShikyukaiR3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShikyukaiR2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShikyukaiR1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGenzei = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGenzeiCaution1 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGenzeiCaution2 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblGenzeiCaution3 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLine37 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblKyuyoGenzeiGakuRetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblKyuyoGenzeiZanRetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.JalnorexLine38 = New Jalnorex.Ixvorio.Framework.UI.JalnorexLine()
    Me.lblShoyoGenzeiGakuRetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    Me.lblShoyoGenzeiZanRetsu = New Jalnorex.Ixvorio.Framework.UI.JalnorexLabel()
    CType(Me.txtShainCode, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbShikyubi, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbShikyubi.SuspendLayout()
    CType(Me.txtShikyubiDay12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiDay1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShikyubiMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbShoyo, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbShoyo.SuspendLayout()
    CType(Me.txtShoyobiDay5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiMonth5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiDay4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiMonth4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiDay3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiMonth3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiDay2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiDay1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyobiMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar13, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar14, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar15, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar16, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.btnCalendar17, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbKyuyoGenzei, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbKyuyoGenzei.SuspendLayout()
    CType(Me.txtKyuyoGenzeiZan12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiZan6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtKyuyoGenzeiGaku6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.gpbShoyoGenzei, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.gpbShoyoGenzei.SuspendLayout()
    CType(Me.txtShoyoGenzeiZan1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiZan2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiZan3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiZan4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiZan5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiGaku4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiGaku5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiGaku2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiGaku3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtShoyoGenzeiGaku1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'uclBaseFunction
    '
    Me.uclBaseFunction.F12KeyText = " 閉じる"
    Me.uclBaseFunction.F5KeyText = "上書切替"
    '
    'uclBaseHeader
    '
    Me.uclBaseHeader.IsDisplayBtnTodokede = True
    '
    'lblKoteGuide
    '
    Me.lblKoteGuide.FixGuideString = resources.GetString("lblKoteGuide.FixGuideString")
    '
    'txtShainCode
    '
    Me.txtShainCode.AllowSpace = GrapeCity.Win.Input.AllowSpace.None
    Me.txtShainCode.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(255, Byte), Integer))
    Me.txtShainCode.ControlEffect = CType(2, GrapeCity.Win.Input.ControlEffect)
    Me.txtShainCode.Cursor = System.Windows.Forms.Cursors.Default
    Me.txtShainCode.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.[System])
    Me.txtShainCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
    Me.txtShainCode.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txtShainCode.Location = New System.Drawing.Point(128, 64)
    Me.txtShainCode.Name = "txtShainCode"
    Me.txtShainCode.ReadOnly = True
    Me.txtShainCode.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
    Me.txtShainCode.Size = New System.Drawing.Size(56, 24)
    Me.txtShainCode.TabIndex = 1
    Me.txtShainCode.TabStop = False
    Me.txtShainCode.TextHAlign = GrapeCity.Win.Input.AlignHorizontal.Left
    Me.txtShainCode.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
    '
    'lblColon1
    '
    Appearance1.TextVAlignAsString = "Middle"
    Me.lblColon1.Appearance = Appearance1
    Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblColon1.JustifyFull = True
    Me.lblColon1.Location = New System.Drawing.Point(112, 64)
    Me.lblColon1.Name = "lblColon1"
    Me.lblColon1.Size = New System.Drawing.Size(16, 24)
    Me.lblColon1.TabIndex = 1730
    Me.lblColon1.Text = "："
    '
    'lblShainCode
    '
    Appearance2.TextVAlignAsString = "Middle"
    Me.lblShainCode.Appearance = Appearance2
    Me.lblShainCode.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblShainCode.JustifyFull = True
    Me.lblShainCode.Location = New System.Drawing.Point(32, 64)
    Me.lblShainCode.Name = "lblShainCode"
    Me.lblShainCode.Size = New System.Drawing.Size(67, 24)
    Me.lblShainCode.TabIndex = 1729
    Me.lblShainCode.Text = "社員コード"
    '
    'lblMainTitle
    '
    Appearance3.TextVAlignAsString = "Middle"
    Me.lblMainTitle.Appearance = Appearance3
    Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lblMainTitle.Location = New System.Drawing.Point(8, 40)
    Me.lblMainTitle.Name = "lblMainTitle"
    Me.lblMainTitle.Size = New System.Drawing.Size(112, 24)
    Me.lblMainTitle.TabIndex = 1728
    Me.lblMainTitle.Text = "個別支給日情報"
    '
    'gpbShikyubi
    '
    Me.gpbShikyubi.Controls.Add(Me.lin7)
    Me.gpbShikyubi.Controls.Add(Me.lin4)
    Me.gpbShikyubi.Controls.Add(Me.lin10)
    Me.gpbShikyubi.Controls.Add(Me.lin5)
    Me.gpbShikyubi.Controls.Add(Me.lin3)
    Me.gpbShikyubi.Controls.Add(Me.lin2)
    Me.gpbShikyubi.Controls.Add(Me.lin16)
    Me.gpbShikyubi.Controls.Add(Me.lin15)
    Me.gpbShikyubi.Controls.Add(Me.lin14)
    Me.gpbShikyubi.Controls.Add(Me.lin13)
    Me.gpbShikyubi.Controls.Add(Me.lin12)
    Me.gpbShikyubi.Controls.Add(Me.lin11)
    Me.gpbShikyubi.Controls.Add(Me.lin8)
    Me.gpbShikyubi.Controls.Add(Me.lin6)
    Me.gpbShikyubi.Controls.Add(Me.lin1)
    Me.gpbShikyubi.Controls.Add(Me.lin9)
    Me.gpbShikyubi.Controls.Add(Me.lblDay12)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay12)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth12)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth12)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi12)
    Me.gpbShikyubi.Controls.Add(Me.lblDay11)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay11)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth11)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth11)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi11)
    Me.gpbShikyubi.Controls.Add(Me.lblDay10)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay10)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth10)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth10)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi10)
    Me.gpbShikyubi.Controls.Add(Me.lblDay9)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay9)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth9)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth9)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi9)
    Me.gpbShikyubi.Controls.Add(Me.lblDay8)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay8)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth8)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth8)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi8)
    Me.gpbShikyubi.Controls.Add(Me.lblDay7)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay7)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth7)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth7)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi7)
    Me.gpbShikyubi.Controls.Add(Me.lblDay6)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay6)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth6)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth6)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi6)
    Me.gpbShikyubi.Controls.Add(Me.lblDay5)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay5)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth5)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth5)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi5)
    Me.gpbShikyubi.Controls.Add(Me.lblDay4)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay4)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth4)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth4)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi4)
    Me.gpbShikyubi.Controls.Add(Me.lblDay3)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay3)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth3)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth3)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi3)
    Me.gpbShikyubi.Controls.Add(Me.lblDay2)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay2)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth2)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth2)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi2)
    Me.gpbShikyubi.Controls.Add(Me.lblDay1)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiDay1)
    Me.gpbShikyubi.Controls.Add(Me.lblMonth1)
    Me.gpbShikyubi.Controls.Add(Me.txtShikyubiMonth1)
    Me.gpbShikyubi.Controls.Add(Me.lblShikyubi1)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar1)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar2)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar3)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar4)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar5)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar6)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar7)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar8)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar9)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar10)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar11)
    Me.gpbShikyubi.Controls.Add(Me.btnCalendar12)
    Me.gpbShikyubi.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Appearance4.ForeColor = System.Drawing.Color.Blue
    Me.gpbShikyubi.HeaderAppearance = Appearance4
    Me.gpbShikyubi.Location = New System.Drawing.Point(32, 128)
    Me.gpbShikyubi.Name = "gpbShikyubi"
    Me.gpbShikyubi.Size = New System.Drawing.Size(208, 424)
    Me.gpbShikyubi.TabIndex = 2
    Me.gpbShikyubi.Text = "給与支給日情報"
    '
    'lin7
    '
    Me.lin7.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin7.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin7.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
    Me.lin7.Location = New System.Drawing.Point(192, 24)
    Me.lin7.Name = "lin7"
    Me.lin7.Size = New System.Drawing.Size(1, 384)
    Me.lin7.TabIndex = 1805
    Me.lin7.TabStop = False
    '
    'lin4
    '
    Me.lin4.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin4.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
    Me.lin4.Location = New System.Drawing.Point(72, 24)
    Me.lin4.Name = "lin4"
    Me.lin4.Size = New System.Drawing.Size(1, 384)
    Me.lin4.TabIndex = 1804
    Me.lin4.TabStop = False
    '
    'lin10
    '
    Me.lin10.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin10.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin10.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Vertical
    Me.lin10.Location = New System.Drawing.Point(16, 24)
    Me.lin10.Name = "lin10"
    Me.lin10.Size = New System.Drawing.Size(1, 384)
    Me.lin10.TabIndex = 1803
    Me.lin10.TabStop = False
    '
    'lin5
    '
    Me.lin5.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin5.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin5.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin5.Location = New System.Drawing.Point(16, 408)
    Me.lin5.Name = "lin5"
    Me.lin5.Size = New System.Drawing.Size(176, 1)
    Me.lin5.TabIndex = 1802
    Me.lin5.TabStop = False
    '
    'lin3
    '
    Me.lin3.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin3.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin3.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin3.Location = New System.Drawing.Point(16, 376)
    Me.lin3.Name = "lin3"
    Me.lin3.Size = New System.Drawing.Size(176, 1)
    Me.lin3.TabIndex = 1801
    Me.lin3.TabStop = False
    '
    'lin2
    '
    Me.lin2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin2.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin2.Location = New System.Drawing.Point(16, 344)
    Me.lin2.Name = "lin2"
    Me.lin2.Size = New System.Drawing.Size(176, 1)
    Me.lin2.TabIndex = 1800
    Me.lin2.TabStop = False
    '
    'lin16
    '
    Me.lin16.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin16.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin16.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin16.Location = New System.Drawing.Point(16, 312)
    Me.lin16.Name = "lin16"
    Me.lin16.Size = New System.Drawing.Size(176, 1)
    Me.lin16.TabIndex = 1799
    Me.lin16.TabStop = False
    '
    'lin15
    '
    Me.lin15.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin15.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin15.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin15.Location = New System.Drawing.Point(16, 280)
    Me.lin15.Name = "lin15"
    Me.lin15.Size = New System.Drawing.Size(176, 1)
    Me.lin15.TabIndex = 1798
    Me.lin15.TabStop = False
    '
    'lin14
    '
    Me.lin14.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin14.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin14.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin14.Location = New System.Drawing.Point(16, 248)
    Me.lin14.Name = "lin14"
    Me.lin14.Size = New System.Drawing.Size(176, 1)
    Me.lin14.TabIndex = 1797
    Me.lin14.TabStop = False
    '
    'lin13
    '
    Me.lin13.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin13.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin13.Location = New System.Drawing.Point(16, 216)
    Me.lin13.Name = "lin13"
    Me.lin13.Size = New System.Drawing.Size(176, 1)
    Me.lin13.TabIndex = 1796
    Me.lin13.TabStop = False
    '
    'lin12
    '
    Me.lin12.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin12.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin12.Location = New System.Drawing.Point(16, 184)
    Me.lin12.Name = "lin12"
    Me.lin12.Size = New System.Drawing.Size(176, 1)
    Me.lin12.TabIndex = 1795
    Me.lin12.TabStop = False
    '
    'lin11
    '
    Me.lin11.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin11.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin11.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin11.Location = New System.Drawing.Point(16, 152)
    Me.lin11.Name = "lin11"
    Me.lin11.Size = New System.Drawing.Size(176, 1)
    Me.lin11.TabIndex = 1794
    Me.lin11.TabStop = False
    '
    'lin8
    '
    Me.lin8.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin8.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin8.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin8.Location = New System.Drawing.Point(16, 120)
    Me.lin8.Name = "lin8"
    Me.lin8.Size = New System.Drawing.Size(176, 1)
    Me.lin8.TabIndex = 1793
    Me.lin8.TabStop = False
    '
    'lin6
    '
    Me.lin6.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin6.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin6.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin6.Location = New System.Drawing.Point(16, 88)
    Me.lin6.Name = "lin6"
    Me.lin6.Size = New System.Drawing.Size(176, 1)
    Me.lin6.TabIndex = 1792
    Me.lin6.TabStop = False
    '
    'lin1
    '
    Me.lin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin1.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin1.Location = New System.Drawing.Point(16, 56)
    Me.lin1.Name = "lin1"
    Me.lin1.Size = New System.Drawing.Size(176, 1)
    Me.lin1.TabIndex = 1791
    Me.lin1.TabStop = False
    '
    'lin9
    '
    Me.lin9.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lin9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lin9.LineType = Jalnorex.Ixvorio.Framework.UI.JalnorexLine.LineTypes.Horizontal
    Me.lin9.Location = New System.Drawing.Point(16, 24)
    Me.lin9.Name = "lin9"
    Me.lin9.Size = New System.Drawing.Size(176, 1)
    Me.lin9.TabIndex = 1790
    Me.lin9.TabStop = False
    '
    'lblDay12
    '
    Appearance5.TextVAlignAsString = "Middle"
    Me.lblDay12.Appearance = Appearance5
    Me.lblDay12.BackColorInternal = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
    Me.lblDay12.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
    Me.lblDay12.JustifyFull = True
    Me.lblDay12.Location = New System.Drawing.Point(144, 384)
    Me.lblDay12.Name = "lblDay12"
    Me.lblDay12.Size = New System.Drawing.Size(16, 24)
    Me.lblDay12.TabIndex = 1789
    Me.lblDay12.Text = "日"
    '
    'txtShikyubiDay12
    '
    Me.txtShikyubiDay12.BackColor = System.Drawing.Color.FromArgb(CType(CType(216, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
    Me.txtShikyubiDay12.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
    Me.txtShikyubiDay12.ClearAction = GrapeCity.Win.Input.ClearAction.Clear
    Me.txtShikyubiDay12.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtShikyubiDay12.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Right, False, GrapeCity.Win.Input.Visibility.Auto, System.Windows.Forms.FlatStyle.[System])
    Me.txtShikyubiDay12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.txtShikyubiDay12.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0", "", "", "-", "", "0", "")
    Me.txtShikyubiDay12.Location = New System.Drawing.Point(120, 384)
    Me.txtShikyubiDay12.MaxValue = New Decimal(New Integer() {31, 0, 0, 0})
    Me.txtShikyubiDay12.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
    Me.txtShikyubiDay12.Name = "txtShikyubiDay12"
    InitializeComponentPart2()
    InitializeComponentPart3()
    InitializeComponentPart4()
    InitializeComponentPart5()
    InitializeComponentPart6()
    InitializeComponentPart7()
    InitializeComponentPart8()
    InitializeComponentPart9()
End Sub

End Class

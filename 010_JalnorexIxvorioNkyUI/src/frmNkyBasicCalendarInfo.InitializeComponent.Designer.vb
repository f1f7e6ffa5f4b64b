Partial Public Class frmNkyBasicCalendarInfo
    Inherits frmNkyTreePageBase

    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SheetToolTipDataCollection1 As Framework.Data.SheetToolTipDataCollection = New Framework.Data.SheetToolTipDataCollection()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNkyBasicCalendarInfo))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tpcKoyouKbn1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn1 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn2 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn3 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn4 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn5 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn6 = New Framework.UI.JalnorexPanel()
        Me.tpcKoyouKbn7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnlKoyouKbn7 = New Framework.UI.JalnorexPanel()
        Me.lblMainTitle = New Framework.UI.JalnorexLabel()
        Me.gpbCalender = New Framework.UI.JalnorexGroupBox()
        Me.gpbCalenderInputKbn = New Framework.UI.JalnorexGroupBox()
        Me.optKoyouKbn = New Framework.UI.JalnorexRadioButton()
        Me.optZensha = New Framework.UI.JalnorexRadioButton()
        Me.lblCalenderInputKbn = New Framework.UI.JalnorexLabel()
        Me.pnlCalender = New Framework.UI.JalnorexPanel()
        Me.btnDateTimeCopy = New Framework.UI.JalnorexButton()
        Me.linCalenderBottom = New Framework.UI.JalnorexLine()
        Me.linCalenderTop = New Framework.UI.JalnorexLine()
        Me.linCalenderRight = New Framework.UI.JalnorexLine()
        Me.linCalenderLeft = New Framework.UI.JalnorexLine()
        Me.dgdCalender = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtCalender = New Framework.UI.JalnorexSheetEx()
        Me.lblColon1 = New Framework.UI.JalnorexLabel()
        Me.lblShainKbn = New Framework.UI.JalnorexLabel()
        Me.txtShoteiRoudouTime = New Framework.UI.JalnorexNumericEditor()
        Me.lblTime1 = New Framework.UI.JalnorexLabel()
        Me.lblColon2 = New Framework.UI.JalnorexLabel()
        Me.lblInputKbn = New Framework.UI.JalnorexLabel()
        Me.JalnorexGroupBox1 = New Framework.UI.JalnorexGroupBox()
        Me.JalnorexRadioButton1 = New Framework.UI.JalnorexRadioButton()
        Me.optJikanKbn1 = New Framework.UI.JalnorexRadioButton()
        Me.optJikanKbn2 = New Framework.UI.JalnorexRadioButton()
        Me.lblShoteiRoudouTimeCount = New Framework.UI.JalnorexLabel()
        Me.lblTime2 = New Framework.UI.JalnorexLabel()
        Me.lblDay18 = New Framework.UI.JalnorexLabel()
        Me.lblColon4 = New Framework.UI.JalnorexLabel()
        Me.lblColon3 = New Framework.UI.JalnorexLabel()
        Me.lblShoteiRoudouDayCount = New Framework.UI.JalnorexLabel()
        Me.txtShoteiRoudouDayCount = New Framework.UI.JalnorexResultNumericEditor()
        Me.txtShoteiRoudouTimeCount = New Framework.UI.JalnorexResultNumericEditor()
        Me.mstKoyouKbn = New Framework.UI.JalnorexTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.gpbKyuryoShikyubi = New Framework.UI.JalnorexGroupBox()
        Me.btnCalendar17 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar16 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar15 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar14 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar13 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar12 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar11 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar10 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar9 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar8 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar7 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar6 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar5 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar4 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar3 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar2 = New Framework.UI.JalnorexDateTimeEditor()
        Me.btnCalendar1 = New Framework.UI.JalnorexDateTimeEditor()
        Me.lblColon5 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi5 = New Framework.UI.JalnorexLine()
        Me.cboShoyoName5 = New Framework.UI.JalnorexComboEditor()
        Me.lblMonth17 = New Framework.UI.JalnorexLabel()
        Me.lblDay17 = New Framework.UI.JalnorexLabel()
        Me.txtShoyoShikyubiDay5 = New Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyubiMonth5 = New Framework.UI.JalnorexNumericEditor()
        Me.lblShoyoShikyubi5 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi3 = New Framework.UI.JalnorexLine()
        Me.lblShoyoName5 = New Framework.UI.JalnorexLabel()
        Me.cboShoyoName4 = New Framework.UI.JalnorexComboEditor()
        Me.lblMonth16 = New Framework.UI.JalnorexLabel()
        Me.lblDay16 = New Framework.UI.JalnorexLabel()
        Me.txtShoyoShikyubiDay4 = New Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyubiMonth4 = New Framework.UI.JalnorexNumericEditor()
        Me.lblShoyoShikyubi4 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi9 = New Framework.UI.JalnorexLine()
        Me.lblShoyoName4 = New Framework.UI.JalnorexLabel()
        Me.cboShoyoName3 = New Framework.UI.JalnorexComboEditor()
        Me.lblMonth15 = New Framework.UI.JalnorexLabel()
        Me.lblDay15 = New Framework.UI.JalnorexLabel()
        Me.txtShoyoShikyubiDay3 = New Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyubiMonth3 = New Framework.UI.JalnorexNumericEditor()
        Me.lblShoyoShikyubi3 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi8 = New Framework.UI.JalnorexLine()
        Me.lblShoyoName3 = New Framework.UI.JalnorexLabel()
        Me.cboShoyoName2 = New Framework.UI.JalnorexComboEditor()
        Me.lblMonth14 = New Framework.UI.JalnorexLabel()
        Me.lblDay14 = New Framework.UI.JalnorexLabel()
        Me.txtShoyoShikyubiDay2 = New Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyubiMonth2 = New Framework.UI.JalnorexNumericEditor()
        Me.lblShoyoShikyubi2 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi7 = New Framework.UI.JalnorexLine()
        Me.lblShoyoName2 = New Framework.UI.JalnorexLabel()
        Me.cboShoyoName1 = New Framework.UI.JalnorexComboEditor()
        Me.lblMonth13 = New Framework.UI.JalnorexLabel()
        Me.lblDay13 = New Framework.UI.JalnorexLabel()
        Me.txtShoyoShikyubiDay1 = New Framework.UI.JalnorexNumericEditor()
        Me.txtShoyoShikyubiMonth1 = New Framework.UI.JalnorexNumericEditor()
        Me.lblShoyoShikyubi1 = New Framework.UI.JalnorexLabel()
        Me.ShoyoShikyubi4 = New Framework.UI.JalnorexLine()
        Me.ShoyoShikyubi6 = New Framework.UI.JalnorexLine()
        Me.ShoyoShikyubi2 = New Framework.UI.JalnorexLine()
        Me.linShoyoShikyubi1 = New Framework.UI.JalnorexLine()
        Me.linKyuyoShikyubi5 = New Framework.UI.JalnorexLine()
        Me.linKyuyoShikyubi4 = New Framework.UI.JalnorexLine()
        Me.lblKyuyoShikyubi12 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi3 = New Framework.UI.JalnorexLine()
        Me.lblMonth12 = New Framework.UI.JalnorexLabel()
        Me.lblDay12 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay12 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth12 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi11 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi16 = New Framework.UI.JalnorexLine()
        Me.lblMonth11 = New Framework.UI.JalnorexLabel()
        Me.lblDay11 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay11 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth11 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi10 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi15 = New Framework.UI.JalnorexLine()
        Me.lblMonth10 = New Framework.UI.JalnorexLabel()
        Me.lblDay10 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay10 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth10 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi9 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi14 = New Framework.UI.JalnorexLine()
        Me.lblMonth9 = New Framework.UI.JalnorexLabel()
        Me.lblDay9 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay9 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth9 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi8 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi13 = New Framework.UI.JalnorexLine()
        Me.lblMonth8 = New Framework.UI.JalnorexLabel()
        Me.lblDay8 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay8 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth8 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi7 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi12 = New Framework.UI.JalnorexLine()
        Me.lblMonth7 = New Framework.UI.JalnorexLabel()
        Me.lblDay7 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay7 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth7 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi6 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi11 = New Framework.UI.JalnorexLine()
        Me.lblMonth6 = New Framework.UI.JalnorexLabel()
        Me.lblDay6 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay6 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth6 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi5 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi10 = New Framework.UI.JalnorexLine()
        Me.lblMonth5 = New Framework.UI.JalnorexLabel()
        Me.lblDay5 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay5 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth5 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi4 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi9 = New Framework.UI.JalnorexLine()
        Me.lblMonth4 = New Framework.UI.JalnorexLabel()
        Me.lblDay4 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay4 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth4 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi3 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi8 = New Framework.UI.JalnorexLine()
        Me.lblMonth3 = New Framework.UI.JalnorexLabel()
        Me.lblDay3 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay3 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth3 = New Framework.UI.JalnorexNumericEditor()
        Me.lblKyuyoShikyubi2 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi7 = New Framework.UI.JalnorexLine()
        Me.lblMonth2 = New Framework.UI.JalnorexLabel()
        Me.lblDay2 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay2 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth2 = New Framework.UI.JalnorexNumericEditor()
        Me.linKyuyoShikyubi2 = New Framework.UI.JalnorexLine()
        Me.linKyuyoShikyubi1 = New Framework.UI.JalnorexLine()
        Me.lblKyuyoShikyubi1 = New Framework.UI.JalnorexLabel()
        Me.linKyuyoShikyubi6 = New Framework.UI.JalnorexLine()
        Me.lblMonth1 = New Framework.UI.JalnorexLabel()
        Me.lblDay1 = New Framework.UI.JalnorexLabel()
        Me.txtKyuyoShikyubiDay1 = New Framework.UI.JalnorexNumericEditor()
        Me.txtKyuyoShikyubiMonth1 = New Framework.UI.JalnorexNumericEditor()
        Me.cboShikyuKbn = New Framework.UI.JalnorexComboEditor()
        Me.lblShikyuKbn = New Framework.UI.JalnorexLabel()
        Me.lblShoyoShikyubi = New Framework.UI.JalnorexLabel()
        Me.lblKyuyoShikyubi = New Framework.UI.JalnorexLabel()
        Me.lblShoyoName1 = New Framework.UI.JalnorexLabel()
        Me.lblShikyubiCaution = New Framework.UI.JalnorexLabel()
        Me.tpcKoyouKbn1.SuspendLayout()
        Me.tpcKoyouKbn2.SuspendLayout()
        Me.tpcKoyouKbn3.SuspendLayout()
        Me.tpcKoyouKbn4.SuspendLayout()
        Me.tpcKoyouKbn5.SuspendLayout()
        Me.tpcKoyouKbn6.SuspendLayout()
        Me.tpcKoyouKbn7.SuspendLayout()
        CType(Me.gpbCalender, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCalender.SuspendLayout()
        CType(Me.gpbCalenderInputKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCalenderInputKbn.SuspendLayout()
        Me.pnlCalender.SuspendLayout()
        Me.dgdCalender.SuspendLayout()
        CType(Me.shtCalender, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoteiRoudouTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JalnorexGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.JalnorexGroupBox1.SuspendLayout()
        CType(Me.txtShoteiRoudouDayCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoteiRoudouTimeCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mstKoyouKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mstKoyouKbn.SuspendLayout()
        CType(Me.gpbKyuryoShikyubi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbKyuryoShikyubi.SuspendLayout()
        CType(Me.btnCalendar17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCalendar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoName5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiDay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiMonth5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoName4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiDay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiMonth4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoName3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiDay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiMonth3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShoyoName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtShoyoShikyubiMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKyuyoShikyubiMonth1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboShikyuKbn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tpcKoyouKbn1
        '
        Me.tpcKoyouKbn1.Controls.Add(Me.pnlKoyouKbn1)
        Me.tpcKoyouKbn1.Location = New System.Drawing.Point(2, 24)
        Me.tpcKoyouKbn1.Name = "tpcKoyouKbn1"
        Me.tpcKoyouKbn1.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn1
        '
        Me.pnlKoyouKbn1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn1.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn1.Name = "pnlKoyouKbn1"
        Me.pnlKoyouKbn1.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn1.TabIndex = 1644
        '
        'tpcKoyouKbn2
        '
        Me.tpcKoyouKbn2.Controls.Add(Me.pnlKoyouKbn2)
        Me.tpcKoyouKbn2.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn2.Name = "tpcKoyouKbn2"
        Me.tpcKoyouKbn2.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn2
        '
        Me.pnlKoyouKbn2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn2.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn2.Name = "pnlKoyouKbn2"
        Me.pnlKoyouKbn2.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn2.TabIndex = 1644
        '
        'tpcKoyouKbn3
        '
        Me.tpcKoyouKbn3.Controls.Add(Me.pnlKoyouKbn3)
        Me.tpcKoyouKbn3.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn3.Name = "tpcKoyouKbn3"
        Me.tpcKoyouKbn3.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn3
        '
        Me.pnlKoyouKbn3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn3.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn3.Name = "pnlKoyouKbn3"
        Me.pnlKoyouKbn3.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn3.TabIndex = 1644
        '
        'tpcKoyouKbn4
        '
        Me.tpcKoyouKbn4.Controls.Add(Me.pnlKoyouKbn4)
        Me.tpcKoyouKbn4.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn4.Name = "tpcKoyouKbn4"
        Me.tpcKoyouKbn4.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn4
        '
        Me.pnlKoyouKbn4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn4.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn4.Name = "pnlKoyouKbn4"
        Me.pnlKoyouKbn4.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn4.TabIndex = 1644
        '
        'tpcKoyouKbn5
        '
        Me.tpcKoyouKbn5.Controls.Add(Me.pnlKoyouKbn5)
        Me.tpcKoyouKbn5.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn5.Name = "tpcKoyouKbn5"
        Me.tpcKoyouKbn5.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn5
        '
        Me.pnlKoyouKbn5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn5.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn5.Name = "pnlKoyouKbn5"
        Me.pnlKoyouKbn5.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn5.TabIndex = 1644
        '
        'tpcKoyouKbn6
        '
        Me.tpcKoyouKbn6.Controls.Add(Me.pnlKoyouKbn6)
        Me.tpcKoyouKbn6.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn6.Name = "tpcKoyouKbn6"
        Me.tpcKoyouKbn6.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn6
        '
        Me.pnlKoyouKbn6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn6.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn6.Name = "pnlKoyouKbn6"
        Me.pnlKoyouKbn6.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn6.TabIndex = 1644
        '
        'tpcKoyouKbn7
        '
        Me.tpcKoyouKbn7.Controls.Add(Me.pnlKoyouKbn7)
        Me.tpcKoyouKbn7.Location = New System.Drawing.Point(-10000, -10000)
        Me.tpcKoyouKbn7.Name = "tpcKoyouKbn7"
        Me.tpcKoyouKbn7.Size = New System.Drawing.Size(416, 384)
        '
        'pnlKoyouKbn7
        '
        Me.pnlKoyouKbn7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlKoyouKbn7.Location = New System.Drawing.Point(0, 0)
        Me.pnlKoyouKbn7.Name = "pnlKoyouKbn7"
        Me.pnlKoyouKbn7.Size = New System.Drawing.Size(416, 384)
        Me.pnlKoyouKbn7.TabIndex = 1644
        '
        'lblMainTitle
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMainTitle.Appearance = Appearance1
        Me.lblMainTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMainTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblMainTitle.Name = "lblMainTitle"
        Me.lblMainTitle.Size = New System.Drawing.Size(104, 24)
        Me.lblMainTitle.TabIndex = 1643
        Me.lblMainTitle.Text = "カレンダー情報"
        '
        'gpbCalender
        '
        Me.gpbCalender.Controls.Add(Me.gpbCalenderInputKbn)
        Me.gpbCalender.Controls.Add(Me.pnlCalender)
        Me.gpbCalender.Controls.Add(Me.mstKoyouKbn)
        Me.gpbCalender.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Appearance215.ForeColor = System.Drawing.Color.Blue
        Me.gpbCalender.HeaderAppearance = Appearance215
        Me.gpbCalender.Location = New System.Drawing.Point(16, 40)
        Me.gpbCalender.Name = "gpbCalender"
        Me.gpbCalender.Size = New System.Drawing.Size(432, 472)
        Me.gpbCalender.TabIndex = 1
        Me.gpbCalender.Tag = ""
        Me.gpbCalender.Text = "カレンダー情報"
        '
        'gpbCalenderInputKbn
        '
        Me.gpbCalenderInputKbn.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.gpbCalenderInputKbn.Controls.Add(Me.optKoyouKbn)
        Me.gpbCalenderInputKbn.Controls.Add(Me.optZensha)
        Me.gpbCalenderInputKbn.Controls.Add(Me.lblCalenderInputKbn)
        Appearance4.ForeColor = System.Drawing.Color.Blue
        Me.gpbCalenderInputKbn.HeaderAppearance = Appearance4
        Me.gpbCalenderInputKbn.Location = New System.Drawing.Point(9, 24)
        Me.gpbCalenderInputKbn.Name = "gpbCalenderInputKbn"
        Me.gpbCalenderInputKbn.Size = New System.Drawing.Size(407, 23)
        Me.gpbCalenderInputKbn.TabIndex = 1
        '
        'optKoyouKbn
        '
        Me.optKoyouKbn.Location = New System.Drawing.Point(224, 1)
        Me.optKoyouKbn.Name = "optKoyouKbn"
        Me.optKoyouKbn.Size = New System.Drawing.Size(104, 21)
        Me.optKoyouKbn.TabIndex = 2
        Me.optKoyouKbn.Text = "雇用区分別"
        '
        'optZensha
        '
        Me.optZensha.Location = New System.Drawing.Point(104, 1)
        Me.optZensha.Name = "optZensha"
        Me.optZensha.Size = New System.Drawing.Size(104, 21)
        Me.optZensha.TabIndex = 1
        Me.optZensha.Text = "全社共通"
        '
        'lblCalenderInputKbn
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblCalenderInputKbn.Appearance = Appearance7
        Me.lblCalenderInputKbn.Location = New System.Drawing.Point(8, 1)
        Me.lblCalenderInputKbn.Name = "lblCalenderInputKbn"
        Me.lblCalenderInputKbn.Size = New System.Drawing.Size(88, 21)
        Me.lblCalenderInputKbn.TabIndex = 0
        Me.lblCalenderInputKbn.Text = "入力選択　："
        '
        'pnlCalender
        '
        Me.pnlCalender.Controls.Add(Me.btnDateTimeCopy)
        Me.pnlCalender.Controls.Add(Me.linCalenderBottom)
        Me.pnlCalender.Controls.Add(Me.linCalenderTop)
        Me.pnlCalender.Controls.Add(Me.linCalenderRight)
        Me.pnlCalender.Controls.Add(Me.linCalenderLeft)
        Me.pnlCalender.Controls.Add(Me.dgdCalender)
        Me.pnlCalender.Controls.Add(Me.lblColon1)
        Me.pnlCalender.Controls.Add(Me.lblShainKbn)
        Me.pnlCalender.Controls.Add(Me.txtShoteiRoudouTime)
        Me.pnlCalender.Controls.Add(Me.lblTime1)
        Me.pnlCalender.Controls.Add(Me.lblColon2)
        Me.pnlCalender.Controls.Add(Me.lblInputKbn)
        Me.pnlCalender.Controls.Add(Me.JalnorexGroupBox1)
        Me.pnlCalender.Controls.Add(Me.lblShoteiRoudouTimeCount)
        Me.pnlCalender.Controls.Add(Me.lblTime2)
        Me.pnlCalender.Controls.Add(Me.lblDay18)
        Me.pnlCalender.Controls.Add(Me.lblColon4)
        Me.pnlCalender.Controls.Add(Me.lblColon3)
        Me.pnlCalender.Controls.Add(Me.lblShoteiRoudouDayCount)
        Me.pnlCalender.Controls.Add(Me.txtShoteiRoudouDayCount)
        Me.pnlCalender.Controls.Add(Me.txtShoteiRoudouTimeCount)
        Me.pnlCalender.Location = New System.Drawing.Point(15, 80)
        Me.pnlCalender.Name = "pnlCalender"
        Me.pnlCalender.Size = New System.Drawing.Size(402, 376)
        Me.pnlCalender.TabIndex = 3
        '
        'btnDateTimeCopy
        '
        Me.btnDateTimeCopy.BackColorInternal = System.Drawing.SystemColors.ControlLight
        Me.btnDateTimeCopy.ExecuteEnterClick = False
        Me.btnDateTimeCopy.Location = New System.Drawing.Point(298, 324)
        Me.btnDateTimeCopy.MoveShiftEnter = True
        Me.btnDateTimeCopy.Name = "btnDateTimeCopy"
        Me.btnDateTimeCopy.Size = New System.Drawing.Size(98, 50)
        Me.btnDateTimeCopy.TabIndex = 6
        Me.btnDateTimeCopy.Text = "日数・時間を全社共通よりコピー"
        Me.btnDateTimeCopy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'linCalenderBottom
        '
        Me.linCalenderBottom.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linCalenderBottom.Location = New System.Drawing.Point(4, 315)
        Me.linCalenderBottom.Name = "linCalenderBottom"
        Me.linCalenderBottom.Size = New System.Drawing.Size(395, 1)
        Me.linCalenderBottom.TabIndex = 1666
        Me.linCalenderBottom.TabStop = False
        '
        'linCalenderTop
        '
        Me.linCalenderTop.LineType = Framework.UI.JalnorexLine.LineTypes.Horizon
        Me.linCalenderTop.Location = New System.Drawing.Point(4, 56)
        Me.linCalenderTop.Name = "linCalenderTop"
        Me.linCalenderTop.Size = New System.Drawing.Size(395, 1)
        Me.linCalenderTop.TabIndex = 1665
        Me.linCalenderTop.TabStop = False
        '
        'linCalenderRight
        '
        Me.linCalenderRight.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linCalenderRight.Location = New System.Drawing.Point(398, 56)
        Me.linCalenderRight.Name = "linCalenderRight"
        Me.linCalenderRight.Size = New System.Drawing.Size(1, 260)
        Me.linCalenderRight.TabIndex = 1664
        Me.linCalenderRight.TabStop = False
        '
        'linCalenderLeft
        '
        Me.linCalenderLeft.LineType = Framework.UI.JalnorexLine.LineTypes.Vertical
        Me.linCalenderLeft.Location = New System.Drawing.Point(4, 56)
        Me.linCalenderLeft.Name = "linCalenderLeft"
        Me.linCalenderLeft.Size = New System.Drawing.Size(1, 260)
        Me.linCalenderLeft.TabIndex = 1663
        Me.linCalenderLeft.TabStop = False
        '
        'dgdCalender
        '
        Me.dgdCalender.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgdCalender.Controls.Add(Me.shtCalender)
        Me.dgdCalender.KeepHighlighted = False
        Me.dgdCalender.Location = New System.Drawing.Point(4, 56)
        Me.dgdCalender.Name = "dgdCalender"
        Me.dgdCalender.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgdCalender.ShowTabs = False
        Me.dgdCalender.Size = New System.Drawing.Size(395, 260)
        Me.dgdCalender.TabFont = New System.Drawing.Font("ＭＳ ゴシック", 9.75!)
        Me.dgdCalender.TabIndex = 3
        '
        'shtCalender
        '
        Me.shtCalender.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.shtCalender.CustomToolTipInfo = SheetToolTipDataCollection1
        Me.shtCalender.Data = CType(resources.GetObject("shtCalender.Data"), GrapeCity.Win.ElTabelle.SheetData)
        Me.shtCalender.HelpKind = Framework.Data.FwkConst.SheetHelpKind.Pattern1
        Me.shtCalender.HoldBackColor = System.Drawing.Color.Empty
        Me.shtCalender.HoldForeColor = System.Drawing.Color.Empty
        Me.shtCalender.Location = New System.Drawing.Point(0, 0)
        Me.shtCalender.Name = "shtCalender"
        Me.shtCalender.Size = New System.Drawing.Size(395, 260)
        Me.shtCalender.TabIndex = 3
        Me.shtCalender.ToolTipDisplayPositionLowerRate = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lblColon1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblColon1.Appearance = Appearance11
        Me.lblColon1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon1.JustifyFull = True
        Me.lblColon1.Location = New System.Drawing.Point(165, 2)
        Me.lblColon1.Name = "lblColon1"
        Me.lblColon1.Size = New System.Drawing.Size(16, 24)
        Me.lblColon1.TabIndex = 1446
        Me.lblColon1.Text = "："
        '
        'lblShainKbn
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblShainKbn.Appearance = Appearance12
        Me.lblShainKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblShainKbn.JustifyFull = True
        Me.lblShainKbn.Location = New System.Drawing.Point(5, 2)
        Me.lblShainKbn.Name = "lblShainKbn"
        Me.lblShainKbn.Size = New System.Drawing.Size(152, 24)
        Me.lblShainKbn.TabIndex = 1445
        Me.lblShainKbn.Text = "一日平均所定労働時間"
        '
        'txtShoteiRoudouTime
        '
        Me.txtShoteiRoudouTime.CalculateValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouTime.ClearAction = GrapeCity.Win.Input.ClearAction.Clear
        Me.txtShoteiRoudouTime.ControlEffect = GrapeCity.Win.Input.ControlEffect.Accept
        Me.txtShoteiRoudouTime.DisplayFormat = New GrapeCity.Win.Input.NumberDisplayFormat("#0.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouTime.DropDown = New GrapeCity.Win.Input.DropDown(GrapeCity.Win.Input.ButtonPosition.Disabled, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.txtShoteiRoudouTime.Format = New GrapeCity.Win.Input.NumberDisplayFormat("#0.00", "", "", "-", "", "0", "")
        Me.txtShoteiRoudouTime.Location = New System.Drawing.Point(189, 2)
        Me.txtShoteiRoudouTime.MaxValue = New Decimal(New Integer() {24, 0, 0, 0})
        Me.txtShoteiRoudouTime.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtShoteiRoudouTime.Name = "txtShoteiRoudouTime"
        Me.txtShoteiRoudouTime.Shortcuts = New GrapeCity.Win.Input.ShortcutCollection(New String() {"Ctrl+Add", "Ctrl+Subtract", "Ctrl+Multiply", "Ctrl+Divide", "Enter", "Shift+Enter"}, New GrapeCity.Win.Input.KeyActions() {GrapeCity.Win.Input.KeyActions.DoNothing, GrapeCity.Win.Input.KeyActions.DoNothing, GrapeCity.Win.Input.KeyActions.DoNothing, GrapeCity.Win.Input.KeyActions.DoNothing, GrapeCity.Win.Input.KeyActions.NextControl, GrapeCity.Win.Input.KeyActions.PreviousControl})
        Me.txtShoteiRoudouTime.Size = New System.Drawing.Size(48, 24)
        Me.txtShoteiRoudouTime.Spin = New GrapeCity.Win.Input.Spin(0, 1, True, True, GrapeCity.Win.Input.ButtonPosition.Disabled, False, GrapeCity.Win.Input.Visibility.Automatic, System.Windows.Forms.FlatStyle.System)
        Me.txtShoteiRoudouTime.TabIndex = 1
        Me.txtShoteiRoudouTime.TextVAlign = GrapeCity.Win.Input.AlignVertical.Middle
        Me.txtShoteiRoudouTime.Value = Nothing
        '
        'lblTime1
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblTime1.Appearance = Appearance14
        Me.lblTime1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblTime1.JustifyFull = True
        Me.lblTime1.Location = New System.Drawing.Point(245, 2)
        Me.lblTime1.Name = "lblTime1"
        Me.lblTime1.Size = New System.Drawing.Size(32, 24)
        Me.lblTime1.TabIndex = 1661
        Me.lblTime1.Text = "時間"
        '
        'lblColon2
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblColon2.Appearance = Appearance18
        Me.lblColon2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblColon2.JustifyFull = True
        Me.lblColon2.Location = New System.Drawing.Point(77, 29)
        Me.lblColon2.Name = "lblColon2"
        Me.lblColon2.Size = New System.Drawing.Size(16, 24)
        Me.lblColon2.TabIndex = 1649
        Me.lblColon2.Text = "："
        '
        'lblInputKbn
        '
        Appearance217.TextVAlignAsString = "Middle"
        Me.lblInputKbn.Appearance = Appearance217
        Me.lblInputKbn.Font = New System.Drawing.Font("MS UI Gothic", 9.75!)
        Me.lblInputKbn.JustifyFull = True
        Me.lblInputKbn.Location = New System.Drawing.Point(5, 29)
        Me.lblInputKbn.Name = "lblInputKbn"
        Me.lblInputKbn.Size = New System.Drawing.Size(64, 24)
        Me.lblInputKbn.TabIndex = 1648
        Me.lblInputKbn.Text = "入力方式"
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.JalnorexGroupBox1.Controls.Add(Me.JalnorexRadioButton1)
        Me.JalnorexGroupBox1.Controls.Add(Me.optJikanKbn1)
        Me.JalnorexGroupBox1.Controls.Add(Me.optJikanKbn2)
        Appearance216.ForeColor = System.Drawing.Color.Blue
        Me.JalnorexGroupBox1.HeaderAppearance = Appearance216
        Me.JalnorexGroupBox1.Location = New System.Drawing.Point(85, 29)
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Size = New System.Drawing.Size(290, 24)
        Me.JalnorexGroupBox1.TabIndex = 2
        '
        'JalnorexRadioButton1
        '
        Me.JalnorexRadioButton1.Checked = True
        Me.JalnorexRadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.JalnorexRadioButton1.Location = New System.Drawing.Point(248, 0)
        Me.JalnorexRadioButton1.Name = "JalnorexRadioButton1"
        Me.JalnorexRadioButton1.Size = New System.Drawing.Size(40, 24)
        Me.JalnorexRadioButton1.TabIndex = 2
        Me.JalnorexRadioButton1.TabStop = True
        Me.JalnorexRadioButton1.Visible = False
        '
        'optJikanKbn1
        '
        Me.optJikanKbn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!)
        Me.optJikanKbn1.Location = New System.Drawing.Point(8, 0)
        Me.optJikanKbn1.Name = "optJikanKbn1"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

End Class

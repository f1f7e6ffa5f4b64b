Partial Class frmNkyBasicCalendarInfo
    Inherits Global.Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents shtCalender As Framework.UI.JalnorexSheetEx
    Friend WithEvents gpbCalenderInputKbn As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblCalenderInputKbn As Framework.UI.JalnorexLabel
    Friend WithEvents optZensha As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKoyouKbn As Framework.UI.JalnorexRadioButton
    Friend WithEvents tpcKoyouKbn1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents mstKoyouKbn As Framework.UI.JalnorexTabControl
    Friend WithEvents tpcKoyouKbn2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tpcKoyouKbn3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tpcKoyouKbn4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tpcKoyouKbn5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tpcKoyouKbn6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tpcKoyouKbn7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents pnlKoyouKbn1 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn2 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn3 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn4 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn5 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn6 As Framework.UI.JalnorexPanel
    Friend WithEvents pnlKoyouKbn7 As Framework.UI.JalnorexPanel
    Friend WithEvents btnDateTimeCopy As Framework.UI.JalnorexButton
    Friend WithEvents lblShikyubiCaution As Framework.UI.JalnorexLabel
    Friend WithEvents pnlCalender As Framework.UI.JalnorexPanel
End Class

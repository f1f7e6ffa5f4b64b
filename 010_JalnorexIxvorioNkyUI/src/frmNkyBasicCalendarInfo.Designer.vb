Partial Public Class frmNkyBasicCalendarInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Private m_lblKyuyoShikyubi(11) As Framework.UI.JalnorexLabel
    Private m_txtKyuyoShikyubiMonth(11) As Framework.UI.JalnorexNumericEditor
    Private m_txtKyuyoShikyubiDay(11) As Framework.UI.JalnorexNumericEditor
    Private m_txtShoyoShikyubiMonth(4) As Framework.UI.JalnorexNumericEditor
    Private m_txtShoyoShikyubiDay(4) As Framework.UI.JalnorexNumericEditor
    Private m_btnCalendar(16) As Framework.UI.JalnorexDateTimeEditor
    Private m_cboShoyoName(4) As Framework.UI.JalnorexComboEditor
    Private m_hasInited As Boolean = False
    Private m_hasLoaded As Boolean = False
    Private m_isHenkou As Boolean = False
    Private m_isModoru As Boolean = False
    Private m_PageErrorResult As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '注意: 以降のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainKbn As Framework.UI.JalnorexLabel
    Friend WithEvents gpbKyuryoShikyubi As Framework.UI.JalnorexGroupBox
    Friend WithEvents txtShoteiRoudouDayCount As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoteiRoudouTimeCount As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoteiRoudouTime As Framework.UI.JalnorexNumericEditor
    Friend WithEvents gpbCalender As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblInputKbn As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoteiRoudouDayCount As Framework.UI.JalnorexLabel
    Friend WithEvents lblShoteiRoudouTimeCount As Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuKbn As Framework.UI.JalnorexLabel
    Friend WithEvents cboShikyuKbn As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKyuyoShikyubi6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKyuyoShikyubi8 As Framework.UI.JalnorexLabel
    Friend WithEvents txtKyuyoShikyubiMonth12 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth11 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth10 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth9 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth8 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth7 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth6 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth5 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth4 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth3 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth2 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiMonth1 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay9 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay8 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay7 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay6 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay5 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay4 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay3 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay2 As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtKyuyoShikyubiDay1 As Framework.UI.JalnorexNumericEditor
End Class

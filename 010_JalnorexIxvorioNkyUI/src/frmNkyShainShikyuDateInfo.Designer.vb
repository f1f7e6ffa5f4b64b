Partial Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    Public Sub New()
        delKyuyoShikyubiData = New System.Collections.Hashtable()
        delShoyoShikyubiData = New System.Collections.Hashtable()
        prmShikyuKbnID = String.Empty
        prmBukaCode = String.Empty
        prmShainCode = String.Empty
        prmBukaName = String.Empty
        prmShainName = String.Empty
        shikyuKbnID = 0
        year = 0
        m_btnCalendar = New Framework.UI.JalnorexDateTimeEditor(16) {}
        m_txtShikyubiMonth = New Framework.UI.JalnorexNumericEditor(11) {}
        m_txtShikyubiDay = New Framework.UI.JalnorexNumericEditor(11) {}
        m_txtShoyobiMonth = New Framework.UI.JalnorexNumericEditor(4) {}
        m_txtShoyobiDay = New Framework.UI.JalnorexNumericEditor(4) {}
        m_isHenkou = False
        m_changeFlg = False
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents txtShainCode As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon1 As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMainTitle As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShikyubi As Framework.UI.JalnorexGroupBox
    Friend WithEvents gpbShoyo As Framework.UI.JalnorexGroupBox
    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents lin2 As Framework.UI.JalnorexLine
    Friend WithEvents lin16 As Framework.UI.JalnorexLine
    Friend WithEvents lin15 As Framework.UI.JalnorexLine
    Friend WithEvents lin14 As Framework.UI.JalnorexLine
    Friend WithEvents lin13 As Framework.UI.JalnorexLine
    Friend WithEvents lin12 As Framework.UI.JalnorexLine
    Friend WithEvents lin11 As Framework.UI.JalnorexLine
    Friend WithEvents lin8 As Framework.UI.JalnorexLine
    Friend WithEvents lin6 As Framework.UI.JalnorexLine
    Friend WithEvents lin1 As Framework.UI.JalnorexLine
    Friend WithEvents lin9 As Framework.UI.JalnorexLine
    Friend WithEvents lblDay12 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay12 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth12 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth12 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi12 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay11 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay11 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth11 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth11 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi11 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay10 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay10 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth10 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth10 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi10 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay9 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay9 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth9 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth9 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi9 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay8 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay8 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth8 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth8 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi8 As Framework.UI.JalnorexLabel
End Class

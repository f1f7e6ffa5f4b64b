' Constructor and disposal for this form: the constructor gives its fields starting values and
' creates empty hashtables and editor arrays before InitializeComponent runs, and Dispose frees
' the designer components before the base cleanup.
Imports Jalnorex.Ixvorio.Framework

Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    Public Sub New()
        layoutKoyouKbnID = 0
        koumokuIDLayout = 0
        koumokuLayoutKbn = String.Empty
        koumokuLayoutID = 0
        koumokuYukyuID = 0
        koumokuYukyuKBN = String.Empty
        koumokuDisplayName = String.Empty
        hyojiJunjo = 0
        koumokuHyojiNameKbn = False
        itemtable = New System.Collections.Hashtable()
        txtControlsTable = New System.Collections.Hashtable()
        cboControlsTable = New System.Collections.Hashtable()
        ' VB array bounds are upper indices, so (37) makes 38 slots, 0 to 37, (25) makes 26 and
        ' (3) makes 4; each slot starts as Nothing.
        txtKintai = New Framework.UI.JalnorexResultTextEditor(37) {}
        cboKintai = New Framework.UI.JalnorexComboEditor(37) {}
        txtShikyu = New Framework.UI.JalnorexResultTextEditor(25) {}
        cboShikyu = New Framework.UI.JalnorexComboEditor(25) {}
        txtKojo = New Framework.UI.JalnorexResultTextEditor(37) {}
        cboKojo = New Framework.UI.JalnorexComboEditor(37) {}
        cboOther = New Framework.UI.JalnorexComboEditor(3) {}
        txtOther = New Framework.UI.JalnorexResultTextEditor(3) {}
        loadFalg = False
        errorFlag = False
        selectIndex = 0
        changeFlag = True
        setRendoOnlyFlg = False
        m_PdfPath = String.Empty
        pdfExists = True
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal; the base call runs either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "変数"
#End Region

End Class

Partial Class frmNkyShainFurikomiInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents txtBankName1 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtBankName2 As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblFurikomiComment2 As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShoyoRadio As Framework.UI.JalnorexGroupBox
    Friend WithEvents optShainSentaku2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku3 As Framework.UI.JalnorexRadioButton
End Class

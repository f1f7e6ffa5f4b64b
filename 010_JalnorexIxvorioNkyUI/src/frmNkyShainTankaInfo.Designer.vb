Partial Class frmNkyShainTankaInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents optMonth1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai5 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai4 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai3 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optKai1 As Framework.UI.JalnorexRadioButton
    Friend WithEvents JalnorexPanel1 As Framework.UI.JalnorexPanel
    Friend WithEvents shtTanka As Framework.UI.JalnorexSheetEx
    Friend WithEvents optShainSentaku2 As Framework.UI.JalnorexRadioButton
    Friend WithEvents optShainSentaku3 As Framework.UI.JalnorexRadioButton

End Class

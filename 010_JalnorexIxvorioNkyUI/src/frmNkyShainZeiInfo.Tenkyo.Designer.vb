Partial Class frmNkyShainZeiInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents cboKisetsuHiyatoiKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKisetsuHiyatoiKbnColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKisetsuHiyatoiKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents gpbTenkyo As Jalnorex.Ixvorio.Framework.UI.JalnorexGroupBox
    Friend WithEvents txtShichosonCodeAfter6 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblColon8 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShichosonCodeAfter6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtShichosonNameAfter6 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents chkShichosonCodeChangeKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexCheckEditor
    Friend WithEvents txtJyuminzeiKojinCodeAfter6 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblJyuminzeiKojinCodeAfter6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon9 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShichosonCodeChangeKbn2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboToneYokunenKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents lblJushochui2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

End Class

Partial Class frmNkyBasicHokenInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents lblSen6 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblSakiKoyoRyoritsu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtSakiKoyoRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents SakiKoyoRyoritsu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKosodateRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents lblSen7 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblColon30 As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKosodateRyoritsu As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyoRyoritsuSetsumei As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel

End Class

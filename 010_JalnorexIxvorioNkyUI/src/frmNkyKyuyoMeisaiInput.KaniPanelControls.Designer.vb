Partial Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents txtKojoCode29 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtChoseiCode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtChoseiCode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode33 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoName34 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName33 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoCode34 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoName32 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoCode32 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode31 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoName31 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblShikyubiColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyuGetsuColon As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMitoroku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblMode As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblTorokuMeisai As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblKaniYoshikiKbn As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents pnlKaniKintai1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniKintai3 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniKintai2 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniKojo1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniShikyu2 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniShikyu1 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents pnlKaniKojo2 As Jalnorex.Ixvorio.Framework.UI.JalnorexPanel
    Friend WithEvents txtGetsujiGenzeiZanCode As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGetsujiGenzeiGakuCode As Jalnorex.Ixvorio.Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGetsujiGenzeiZanName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtGetsujiGenzeiGakuName As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblHosoku As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
End Class

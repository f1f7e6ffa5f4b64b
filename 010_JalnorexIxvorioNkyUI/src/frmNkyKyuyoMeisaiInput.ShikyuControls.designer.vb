Partial Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents txtShikyuName9 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName8 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName7 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName6 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName5 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName4 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName3 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName24 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName23 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyuName22 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtShikyucode11 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode10 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode8 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode7 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode6 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode4 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode14 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode16 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode19 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode20 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyucode12 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoName4 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName3 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName2 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName1 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents lblKojo As Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents txtKojoName9 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName8 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName7 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName6 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName5 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName10 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojocode2 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode1 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
End Class

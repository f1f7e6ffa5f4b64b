Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents txtKojocode9 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode7 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode5 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode24 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode23 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode22 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode13 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode14 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode15 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode18 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode19 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode21 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode28 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode27 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode26 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode30 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoName29 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName28 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName27 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName26 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName25 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName24 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName23 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName22 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName30 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName21 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName20 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName19 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName18 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName17 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName16 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName15 As Jalnorex.Ixvorio.Framework.UI.JalnorexTextEditor
End Class

Partial Public Class frmNkyShoyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents txtKojoName1 As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblKojo As Framework.UI.JalnorexLabel
    Friend WithEvents txtKojoName10 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName9 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName8 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName19 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName18 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName17 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName15 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName16 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName14 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName13 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName12 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojoName11 As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtKojocode6 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode5 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode3 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode1 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode11 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode12 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode13 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojocode15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents gpbShikyu As Framework.UI.JalnorexPanel
    Friend WithEvents txtShikyucode6 As Framework.UI.JalnorexResultTextEditor
End Class

Partial Class frmNkyKyuyoMeisaiInput
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents txtShikyuCode15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode21 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode22 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode23 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode24 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode8 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode6 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode4 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode3 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode10 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode25 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode11 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode12 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode20 As Framework.UI.JalnorexResultTextEditor
End Class

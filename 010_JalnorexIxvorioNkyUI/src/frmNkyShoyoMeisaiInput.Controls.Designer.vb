Partial Class frmNkyShoyoMeisaiInput
    Inherits frmNkyBase

    Friend WithEvents lblShainName As Framework.UI.JalnorexLabel
    Friend WithEvents lblBukaName As Framework.UI.JalnorexLabel
    Friend WithEvents lblShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents gpbShainCode As Framework.UI.JalnorexLabel
    Friend WithEvents txtChoseiCode1 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode7 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode4 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode2 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode19 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode14 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojoCode8 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode10 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyuCode4 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents optKai6 As Framework.UI.JalnorexRadioButton
    Friend WithEvents lblShoyoMessage As Framework.UI.JalnorexLabel
    Friend WithEvents lblMode As Framework.UI.JalnorexLabel
    Friend WithEvents lblMitoroku As Framework.UI.JalnorexLabel
    Friend WithEvents lblTorokuMeisai As Framework.UI.JalnorexLabel
    Friend WithEvents txtGetsujiGenzeiZanCode As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGetsujiGenzeiGakuCode As Framework.UI.JalnorexNumericEditor
    Friend WithEvents txtGetsujiGenzeiZanName As Framework.UI.JalnorexTextEditor
    Friend WithEvents txtGetsujiGenzeiGakuName As Framework.UI.JalnorexTextEditor
    Friend WithEvents lblHosoku As Framework.UI.JalnorexLabel
End Class

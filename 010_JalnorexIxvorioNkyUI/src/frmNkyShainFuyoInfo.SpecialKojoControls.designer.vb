Imports Jalnorex.Ixvorio.Framework.UI

Partial Class frmNkyShainFuyoInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents chkSpecialKojoTaishoKbn As JalnorexCheckEditor
    Friend WithEvents lblSpecialKojoGaku As JalnorexLabel
    Friend WithEvents txtSpecialKojoGaku As JalnorexResultNumericEditor
    Friend WithEvents lblSpecialKojoZan As JalnorexLabel
    Friend WithEvents txtSpecialKojoZan As JalnorexNumericEditor
    Friend WithEvents pnlHaiDoitsuSeikeiKbn As Panel
    Friend WithEvents lblHaiDoitsuSeikeiKbnColon As JalnorexLabel
    Friend WithEvents lblHaiDoitsuSeikeiKbn As JalnorexLabel
    Friend WithEvents optHaiDoitsuSeikeiKbn0 As JalnorexRadioButton
    Friend WithEvents optHaiDoitsuSeikeiKbn1 As JalnorexRadioButton
    Friend WithEvents txtChristianEraHaiBirthday As JalnorexDateTimeEditor5
    Friend WithEvents lblChristianEraHaiBirthday As JalnorexLabel
    Friend WithEvents shtFuyoSha As JalnorexSheetEx
End Class

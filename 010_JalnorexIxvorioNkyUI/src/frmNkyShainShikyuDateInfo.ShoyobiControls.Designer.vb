Partial Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    Friend WithEvents txtShikyubiMonth1 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi1 As Framework.UI.JalnorexLabel
    Friend WithEvents lin7 As Framework.UI.JalnorexLine
    Friend WithEvents lin4 As Framework.UI.JalnorexLine
    Friend WithEvents lin10 As Framework.UI.JalnorexLine
    Friend WithEvents lin5 As Framework.UI.JalnorexLine
    Friend WithEvents lin3 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine1 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine2 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine3 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine4 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine5 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine6 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine7 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine8 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLine9 As Framework.UI.JalnorexLine
    Friend WithEvents JalnorexLabel1 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel2 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel3 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel4 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel5 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel6 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel7 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel8 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel9 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel10 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel11 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel12 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel13 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel14 As Framework.UI.JalnorexLabel
    Friend WithEvents JalnorexLabel15 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShoyobiDay5 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiMonth5 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiDay4 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiMonth4 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiDay3 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiMonth3 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiDay2 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiMonth2 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiDay1 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents txtShoyobiMonth1 As Framework.UI.JalnorexResultNumericEditor
End Class

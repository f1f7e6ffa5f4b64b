Partial Class frmNkyShainShikyuDateInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    Friend WithEvents lblDay7 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay7 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth7 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth7 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi7 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay6 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay6 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth6 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth6 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi6 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay5 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay5 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth5 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth5 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi5 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay4 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay4 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth4 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth4 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi4 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay3 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay3 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth3 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth3 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi3 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay2 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth2 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiMonth2 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblShikyubi2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblDay1 As Framework.UI.JalnorexLabel
    Friend WithEvents txtShikyubiDay1 As Framework.UI.JalnorexResultNumericEditor
    Friend WithEvents lblMonth1 As Framework.UI.JalnorexLabel
End Class

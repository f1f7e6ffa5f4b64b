Partial Class frmNkyShoyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents cboKojo18 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo19 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo19 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo20 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo20 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo21 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo13 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo13 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo02 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo02 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo03 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo03 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo04 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo04 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo05 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo05 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo06 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo06 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo07 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo07 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo08 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo08 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKojo01 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo01 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents lblKojo As Framework.UI.JalnorexLabel
    Friend WithEvents cboShikyu14 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu14 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu15 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu16 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu17 As Framework.UI.JalnorexComboEditor
End Class

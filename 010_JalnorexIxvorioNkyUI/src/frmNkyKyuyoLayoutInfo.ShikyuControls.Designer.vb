Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents txtShikyu22 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu23 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu23 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu24 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu24 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu14 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu14 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu15 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu15 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu16 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu16 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu17 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu18 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu19 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu19 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu20 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu20 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu21 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu21 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu13 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu13 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu10 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu10 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu11 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu11 As Framework.UI.JalnorexResultTextEditor
End Class

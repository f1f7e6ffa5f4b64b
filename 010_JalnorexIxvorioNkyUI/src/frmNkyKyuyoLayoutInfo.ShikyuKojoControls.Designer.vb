Partial Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents cboShikyu12 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu12 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu02 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShikyu03 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShikyu04 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboShikyu05 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu05 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu06 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu06 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu07 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu07 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu08 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu08 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu09 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu09 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu01 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtKojo34 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo35 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo36 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo26 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo27 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo28 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo29 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo30 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo31 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo32 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo33 As Framework.UI.JalnorexResultTextEditor
End Class

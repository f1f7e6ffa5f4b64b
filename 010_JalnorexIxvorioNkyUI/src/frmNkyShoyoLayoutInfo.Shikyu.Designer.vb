Partial Class frmNkyShoyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents txtShikyu17 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu18 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu18 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu13 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu13 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu02 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu02 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu03 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu03 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu04 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu04 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu05 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu05 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu01 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu01 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents lblShikyu As Framework.UI.JalnorexLabel
    Friend WithEvents lblOther As Framework.UI.JalnorexLabel
    Friend WithEvents gpbOther As Framework.UI.JalnorexPanel
    Friend WithEvents gpbKojo As Framework.UI.JalnorexPanel
    Friend WithEvents gpbShikyu As Framework.UI.JalnorexPanel
    Friend WithEvents cboKojo21 As Framework.UI.JalnorexComboEditor
    Friend WithEvents lblKoyouKbn2 As Framework.UI.JalnorexLabel
    Friend WithEvents lblKoyouKbn1 As Framework.UI.JalnorexLabel
End Class

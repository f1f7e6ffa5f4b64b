Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits frmNkyTreePageBase

    Friend WithEvents cboKintai11 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai12 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai14 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai15 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai16 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai17 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai18 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai19 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai20 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai13 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai22 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai23 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai24 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai21 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai34 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai35 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai36 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai26 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai27 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai28 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai29 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai30 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai31 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai32 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai33 As Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai25 As Framework.UI.JalnorexComboEditor
    Friend WithEvents txtShikyu02 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyu03 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyu04 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtShikyu01 As Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboShikyu22 As Framework.UI.JalnorexComboEditor
End Class

Partial Class frmNkyKyuyoLayoutInfo
    Inherits Global.Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

    Friend WithEvents txtKojo25 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo22 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo23 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo14 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo15 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo16 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo17 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo18 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo19 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo20 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo21 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo13 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo02 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo03 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo04 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo05 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo06 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo07 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo08 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo09 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKojo01 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents lblKintai As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents lblShikyu As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexLabel
    Friend WithEvents cboKojo34 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo35 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo36 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo26 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo27 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo28 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo29 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKojo30 As Global.Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
End Class

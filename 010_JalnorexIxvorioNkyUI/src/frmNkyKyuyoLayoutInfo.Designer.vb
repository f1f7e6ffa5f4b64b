Partial Public Class frmNkyKyuyoLayoutInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyTreePageBase

#Region " Windows フォーム デザイナで必要です。     "

    Friend WithEvents txtKintai18 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai19 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai20 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai21 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai13 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai34 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai35 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai36 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai26 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai27 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai28 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai29 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai30 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai31 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai32 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai33 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents txtKintai25 As Jalnorex.Ixvorio.Framework.UI.JalnorexResultTextEditor
    Friend WithEvents cboKintai09 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai08 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai07 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai06 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai05 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai04 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai03 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai02 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
    Friend WithEvents cboKintai10 As Jalnorex.Ixvorio.Framework.UI.JalnorexComboEditor
#End Region

End Class

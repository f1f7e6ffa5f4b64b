Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library

Partial Public Class frmNkyShainYukyuInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

End Class

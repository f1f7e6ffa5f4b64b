Option Explicit On

Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Nky
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyShainTsukinInfo
    Inherits frmNkyTreePageBase

End Class

Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Partial Public Class frmNkyShoyoMeisaiInput
    Inherits frmNkyBase

End Class

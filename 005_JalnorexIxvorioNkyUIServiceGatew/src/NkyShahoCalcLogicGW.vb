' Client-side gateway for three calculations, each keyed by a management ID. Each function hands
' the ID to the inherited Invoke, using an operation name equal to the function's own name, and
' returns the result typed as Boolean.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShahoCalcLogicGW
    Inherits ServiceGatewayBase

    Public Function CalcSantei(ByVal userContext As UserContextData, ByVal kanriID As Integer) As Boolean
        Return Me.Invoke(userContext, "CalcSantei", kanriID)
    End Function

    Public Function CalcTokusou(ByVal userContext As UserContextData, ByVal kanriID As Integer) As Boolean
        Return Me.Invoke(userContext, "CalcTokusou", kanriID)
    End Function

    Public Function CalcRyoritsu(ByVal userContext As UserContextData, ByVal kanriID As Integer) As Boolean
        Return Me.Invoke(userContext, "CalcRyoritsu", kanriID)
    End Function

End Class

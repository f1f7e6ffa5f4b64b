' Two parameterless operations whose replies are both turned into Boolean.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyConvertBusinessLogicGW サービスゲートウェイクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyConvertBusinessLogicGW
    Inherits ServiceGatewayBase

Public Function ConvertCheck(ByVal userContext As Framework.Data.UserContextData) As Boolean
        ' CBool turns a Nothing reply into False, so a missing reply reads the same as a negative
        ' answer.
        Return CBool(Me.Invoke(userContext, "ConvertCheck"))
End Function

Public Function ConvertControl(ByVal userContext As Framework.Data.UserContextData) As Boolean
' Uses the same conversion as ConvertCheck; only the operation name string differs.
Return CBool(Me.Invoke(userContext, "ConvertControl"))
End Function

End Class

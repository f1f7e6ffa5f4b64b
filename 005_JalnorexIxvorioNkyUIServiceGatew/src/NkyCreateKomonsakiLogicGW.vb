Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyCreateKomonsakiLogicGW サービスゲートウェイクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyCreateKomonsakiLogicGW
    Inherits ServiceGatewayBase

''' <summary>
''' 登録処理
''' </summary>
''' <returns></returns>
''' <remarks></remarks>
Public Function CreateKomonsaki(ByVal userContext As Framework.Data.UserContextData) As Boolean
' CBool makes a Nothing result False. Only the user context is sent with the call
' name.
Return CBool(Me.Invoke(userContext, "CreateKomonsaki"))
End Function

End Class

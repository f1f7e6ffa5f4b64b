Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' KoyoMenjoOutput ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyKoyoMenjoOutputBusinessLogicGW
Inherits ServiceGatewayBase

''' <summary>
''' 初期データを取得します。
''' </summary>
''' <returns>NkyKoyoMenjoOutputResultData</returns>
''' <remarks></remarks>
Public Function GetData(ByVal userContext As NkyUserContextData) As NkyKoyoMenjoOutputResultData
	' This needs NkyUserContextData. Only the context goes with the call name.
	Return CType(Me.Invoke(userContext, "GetData"), NkyKoyoMenjoOutputResultData)
End Function

End Class

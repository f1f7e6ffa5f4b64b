Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' JigyoInfo ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyJigyoInfoBussinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyJigyoResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyJigyoResultData
		' A Nothing result passes the cast as Nothing. A result of another type throws
		' InvalidCastException.
		Return CType(Me.Invoke(userContext, "GetData"), NkyJigyoResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyJigyoResultData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

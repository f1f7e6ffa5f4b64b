Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyBuKaResult ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyBuKaResultBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyBukaResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyBukaResultData
		' The call name is a plain string, so a renamed server method is not caught at compile
		' time. A Nothing result passes the cast unchanged.
		Return CType(Me.Invoke(userContext, "GetData"), NkyBukaResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyBukaResultData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

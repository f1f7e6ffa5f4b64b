Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyFurikomiInfoEntry ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyFurikomiInfoEntryBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyFurikomiInfoEntryResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyFurikomiInfoEntryResultData
		' A Nothing result passes the cast and reaches the caller. Any other type than
		' NkyFurikomiInfoEntryResultData throws InvalidCastException.
		Return CType(Me.Invoke(userContext, "GetData"), NkyFurikomiInfoEntryResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyFurikomiInfoEntryResultData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyBankInyo ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyBankInyoBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyBankInyoResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyBankInyoResultData
		' A Nothing result passes the cast as Nothing. A result of another type throws
		' InvalidCastException.
		Return CType(Me.Invoke(userContext, "GetData"), NkyBankInyoResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyBankInyoResultData)
		' Any value the call returns is ignored, so callers get nothing back from the save.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

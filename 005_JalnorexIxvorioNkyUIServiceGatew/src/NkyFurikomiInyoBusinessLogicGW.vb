Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyFurikomiInyo ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyFurikomiInyoBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyFurikomiInyoResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyFurikomiInyoResultData
		' The call name is a plain string, so the compiler does not check it. A Nothing result
		' passes the cast as Nothing.
		Return CType(Me.Invoke(userContext, "GetData"), NkyFurikomiInyoResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyFurikomiInyoResultData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

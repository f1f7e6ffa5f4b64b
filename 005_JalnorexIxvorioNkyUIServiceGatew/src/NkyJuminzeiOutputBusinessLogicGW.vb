' One read that takes an action selector, a month and a From/To code range, and returns a typed
' result.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 住民税台帳出力 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyJuminzeiOutputBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' データの読み込み
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal actionKbn As Integer, ByVal Tsuki As String, ByVal ShichosonCodeFrom As String, ByVal ShichosonCodeTo As String) As NkyJuminzeiOutputResultData
		' actionKbn is sent first, then the month, then the From and To codes, matching the
		' signature order.
		Return CType(Me.Invoke(userContext, "GetData", actionKbn, Tsuki, ShichosonCodeFrom, ShichosonCodeTo), NkyJuminzeiOutputResultData)
	End Function

End Class

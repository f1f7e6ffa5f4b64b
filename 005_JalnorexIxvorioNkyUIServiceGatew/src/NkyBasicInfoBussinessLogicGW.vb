' Typed wrapper over three named operations, each routed through the inherited Invoke with the
' caller's user context and an operation name string. The class holds no state of its own, so the
' calls need no fixed order.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' BasicInfo ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyBasicInfoBussinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyBasicInfoResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyBasicInfoResultData
		' CType throws InvalidCastException if Invoke replies with another type; a Nothing reply
		' comes back to the caller as Nothing.
		Return CType(Me.Invoke(userContext, "GetData"), NkyBasicInfoResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="kaisyaInfo"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal kaisyaInfo As NkyBasicInfoResultData)
		' The record is handed to Invoke unchanged, and any reply from Invoke is discarded.
		Me.Invoke(userContext, "SetData", kaisyaInfo)
	End Sub

	''' <summary>
	'''  権限がない場合、勤務先の住民税徴収者コードをNULLにする
	''' </summary>
	''' <remarks></remarks>
	Public Sub ResetShainJyuminzeiShichosonCode(ByVal userContext As Framework.Data.UserContextData, ByVal targetShainKbn As Integer)
		' Besides the user context, only the integer selector is sent, and nothing is returned to
		' the caller.
		Me.Invoke(userContext, "ResetShainJyuminzeiShichosonCode", targetShainKbn)
	End Sub

End Class

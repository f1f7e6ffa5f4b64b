Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' KaishaInfo ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyKaishaInfoBussinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyKaishaInfoData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyKaishaInfoData
		' The call name is a plain string and is not checked at compile time. Nothing passes
		' the cast unchanged.
		Return CType(Me.Invoke(userContext, "GetData"), NkyKaishaInfoData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="kaisyaInfo"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal kaisyaInfo As NkyKaishaInfoData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", kaisyaInfo)
	End Sub

End Class

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyBankInfoEntry ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyBankInfoEntryBusinessLogicGW
	Inherits ServiceGatewayBase

	''' <summary>
	''' 初期データを取得します。
	''' </summary>
	''' <returns>NkyBankInfoEntryResultData</returns>
	''' <remarks></remarks>
	Public Function GetData(ByVal userContext As Framework.Data.UserContextData) As NkyBankInfoEntryResultData
		' The call name is a plain string, so renaming either side breaks only at run time.
		' Nothing passes the cast unchanged.
		Return CType(Me.Invoke(userContext, "GetData"), NkyBankInfoEntryResultData)
	End Function

	''' <summary>
	''' データを設定します。
	''' </summary>
	''' <param name="resultData"></param>
	''' <remarks></remarks>
	Public Sub SetData(ByVal userContext As Framework.Data.UserContextData, ByVal resultData As NkyBankInfoEntryResultData)
		' Any value the call returns is ignored here.
		Me.Invoke(userContext, "SetData", resultData)
	End Sub

End Class

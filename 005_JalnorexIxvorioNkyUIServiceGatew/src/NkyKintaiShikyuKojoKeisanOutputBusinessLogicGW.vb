' One read that combines a date string, a common selection object and a Hashtable of extra
' parameters.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Collections

''' <summary>
''' KintaiShikyuKojoKeisanOutput ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyKintaiShikyuKojoKeisanOutputBusinessLogicGW
Inherits ServiceGatewayBase

''' <summary>
''' 給与データ出力条件を取得し
''' 以降、検索出力する際の条件情報を取得します。
''' </summary>
''' <returns>NkyKintaiShikyuKojoKeisanOutputResultData</returns>
''' <remarks></remarks>
Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal TekiyoYMD As String, ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal paramList As Hashtable) As NkyKintaiShikyuKojoKeisanOutputResultData
	' The three values are forwarded in signature order, and neither the selection object nor the
	' Hashtable is read here.
	Return CType(Me.Invoke(userContext, "GetData", TekiyoYMD, commonSelectCustomInfo, paramList), NkyKintaiShikyuKojoKeisanOutputResultData)
End Function

End Class

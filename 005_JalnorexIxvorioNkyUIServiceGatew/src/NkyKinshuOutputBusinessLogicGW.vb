' A single read selected by an integer action value.
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 勤怠情報出力 ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyKinshuOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' データの読み込み
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
Public Function GetData(ByVal userContext As Framework.Data.UserContextData, ByVal actionKbn As Integer) As NkyKinshuOutputResultData
' The action value is the only argument sent besides the user context. The reply must be a
' NkyKinshuOutputResultData or Nothing.
Return CType(Me.Invoke(userContext, "GetData", actionKbn), NkyKinshuOutputResultData)
End Function

End Class

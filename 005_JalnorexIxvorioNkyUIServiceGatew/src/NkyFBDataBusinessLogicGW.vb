Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' NkyFBData ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyFBDataBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    ''' 出力設定情報を取得します。
    ''' </summary>
''' <param name="userContext"></param>
''' <param name="outputStyleType"></param>
''' <param name="outputStyleCode"></param>
''' <returns>NkyOutputStyleData</returns>
    ''' <remarks></remarks>
Public Function SelectOutputStyleInfo(ByVal userContext As Framework.Data.UserContextData, ByVal outputStyleType As Integer, ByVal outputStyleCode As String) As NkyOutputStyleData
' outputStyleType and outputStyleCode go in this order after the call name. They are
' sent untyped, so a swap still compiles.
Return CType(Me.Invoke(userContext, "SelectOutputStyleInfo", outputStyleType, outputStyleCode), NkyOutputStyleData)
End Function

''' <summary>
''' 出力設定情報を更新します。
''' </summary>
''' <param name="userContext"></param>
''' <param name="outputStyleType"></param>
''' <param name="outputStyleCode"></param>
''' <param name="ds"></param>
''' <remarks></remarks>
Public Function UpdateOutputStyleInfo(ByVal userContext As Framework.Data.UserContextData, ByVal outputStyleType As Integer, ByVal outputStyleCode As String, ByVal ds As NkyOutputStyleData) As Integer
' CType to Integer turns a Nothing result into 0. A result that cannot become an
' Integer throws InvalidCastException.
Return CType(Me.Invoke(userContext, "UpdateOutputStyleInfo", outputStyleType, outputStyleCode, ds), Integer)
End Function

End Class

Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' FurikomiIraiOutput ビジネスロジックへのアクセスを行うクラスです。
''' </summary>
''' <remarks>
''' </remarks>
Public Class NkyFurikomiIraiOutputBusinessLogicGW
   Inherits ServiceGatewayBase

   ''' <summary>
   ''' データの読み込み
''' </summary>
''' <param name="userContext"></param>
''' <param name="actionKbn"></param>
''' <param name="nkyCommonSelectCustomInfo"></param>
''' <param name="Tsuki"></param>
''' <param name="SikyuubiFrom"></param>
''' <param name="SikyuubiTo"></param>
''' <param name="BankCodeFrom"></param>
''' <param name="BankCodeTo"></param>
''' <returns>NkyFurikomiIraiOutputResultData</returns>
   ''' <remarks></remarks>
Public Function GetData(ByVal userContext As Framework.Data.UserContextData, _
ByVal actionKbn As Integer, _
ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
ByVal Tsuki As String, _
ByVal SikyuubiFrom As String, _
ByVal SikyuubiTo As String, _
ByVal BankCodeFrom As String, _
ByVal BankCodeTo As String) _
As NkyFurikomiIraiOutputResultData
' Seven values are sent in declaration order. The From and To pairs are all strings,
' so swapping two of them compiles without warning.
Return CType(Me.Invoke(userContext, "GetData", actionKbn, nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo), NkyFurikomiIraiOutputResultData)
End Function
End Class

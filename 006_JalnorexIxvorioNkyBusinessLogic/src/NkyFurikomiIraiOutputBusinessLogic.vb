' Fetches output result data by forwarding a user context, actionKbn, a NkyCommonSelectCustomInfo
' and the Tsuki, SikyuubiFrom/To and BankCodeFrom/To strings to a new
' NkyFurikomiIraiOutputResultDac per call.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 返信内容のビジネスロジッククラスです。
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiIraiOutputBusinessLogic
    Inherits Framework.BusinessLogic.BusinessLogicBase

    ''' <summary>
    ''' 返信内容を取得する
    ''' </summary>
    Public Function GetData(ByVal userContext As NkyUserContextData, _
                            ByVal actionKbn As Integer, _
                            ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                            ByVal Tsuki As String, _
                            ByVal SikyuubiFrom As String, _
                            ByVal SikyuubiTo As String, _
                            ByVal BankCodeFrom As String, _
                            ByVal BankCodeTo As String _
                            ) As NkyFurikomiIraiOutputResultData
        Dim accessor As NkyFurikomiIraiOutputResultDac = New NkyFurikomiIraiOutputResultDac()
        ' No argument is checked or reordered here, so empty or Nothing values, or a From later
        ' than its To, reach the accessor exactly as given.
        Return accessor.SelectData(userContext, actionKbn, nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo)
    End Function

End Class

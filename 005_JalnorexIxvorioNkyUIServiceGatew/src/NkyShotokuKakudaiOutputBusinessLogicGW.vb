' Gateway for the income-expansion notice through the inherited Invoke. GetData and SetData read
' and write NkyShotokuKakudaiOutputResultDispData. CreateReportData returns a separate
' NkyShotokuKakudaiOutputResultData built from two fiscal-year dates, a data class code and a
' retirement date. GetKomonsakiData returns an untyped DataSet.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyShotokuKakudaiOutputBusinessLogicGW
    Inherits ServiceGatewayBase

    Public Function GetData(ByVal userContext As UserContextData) As NkyShotokuKakudaiOutputResultDispData
        Return Me.Invoke(userContext, "GetData")
    End Function

    ''' <summary>
    ''' SetData requires NkyUserContextData while GetData accepts the base UserContextData.
    ''' </summary>
    Public Sub SetData(ByVal userContext As NkyUserContextData, ByVal infoData As NkyShotokuKakudaiOutputResultDispData)
        Me.Invoke(userContext, "SetData", infoData)
    End Sub

    ''' <summary>
    ''' 当年度（定時改定）に給与台帳の過年度遡及_減の控除がある所得拡大月額変更通知書　対象者チェックを実行し、対象者の場合は年金事務所、事業主控用の帳票データを作成するメソッドです。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="kijunNendo">基準年度</param>
    ''' <param name="tekiyoNendo">適用開始年度</param>
    ''' <param name="outputDataKbn">提出対象データ区分</param>
    ''' <param name="taisyokuYmd">退職年月日</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateReportData(ByVal userContext As NkyUserContextData, ByVal kijunNendo As DateTime, ByVal tekiyoNendo As DateTime, _
                                     ByVal outputDataKbn As String, ByVal taisyokuYmd As DateTime) As NkyShotokuKakudaiOutputResultData
        ' The four arguments go to Invoke in declared order. Both fiscal years are DateTime values
        ' rather than year numbers.
        Return Me.Invoke(userContext, "CreateReportData", kijunNendo, tekiyoNendo, outputDataKbn, taisyokuYmd)
    End Function


    ''' <summary>
    ''' No arguments beyond the context are sent, and the result is a System.Data.DataSet read by
    ''' table and column name.
    ''' </summary>
    Public Function GetKomonsakiData(ByVal userContext As UserContextData) As System.Data.DataSet
        Return Me.Invoke(userContext, "GetKomonsakiData")
    End Function

End Class

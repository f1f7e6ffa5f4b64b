Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

''' <summary>
''' NkyDataIkoSelectBusinessLogicGW サービスゲートウェイクラスです。
''' </summary>
''' <remarks></remarks>
Public Class NkyDataIkoSelectBusinessLogicGW
    Inherits ServiceGatewayBase

    ''' <summary>
    '''  顧問先選択CSV
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="CsvFolder"></param>
    ''' <param name="DatPath"></param>
    ''' <param name="Year"></param>
    ''' <param name="UseSystem"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateKomonsakiSelectCSV(ByVal userContext As Framework.Data.UserContextData, ByVal CsvFolder As String, ByVal DatPath As String, ByVal Year As Integer, ByVal UseSystem As String) As Boolean
        ' The Invoke result becomes Boolean by implicit conversion, so a Nothing result is
        ' False. CsvFolder comes before DatPath here, the reverse of CreateALLMasterCSV.
        Return Me.Invoke(userContext, "CreateKomonsakiSelectCSV", CsvFolder, DatPath, Year, UseSystem)
    End Function

    ''' <summary>
    '''  振込処理時データCSV作成
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="KomonsakiID"></param>
    ''' <param name="DatPath"></param>
    ''' <param name="CsvFolder"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateALLMasterCSV(ByVal userContext As Framework.Data.UserContextData, ByVal KomonsakiID As String, ByVal DatPath As String, ByVal CsvFolder As String, ByVal IsPayThisMonth As Boolean) As Boolean
        ' The order is KomonsakiID, DatPath, CsvFolder, IsPayThisMonth. Both paths are
        ' strings, so swapping them is not caught by the compiler.
        Return Me.Invoke(userContext, "CreateALLMasterCSV", KomonsakiID, DatPath, CsvFolder, IsPayThisMonth)
    End Function

End Class

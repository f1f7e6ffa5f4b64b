' Holds two independent employee reads. GetData forwards every search condition unchanged to the
' search result data access class. GetShainInfoData returns the history rows valid on the given
' business date for the context's office and client. Neither method filters or changes what it
' returns.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員検索ビジネスロジック
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("1.0.0")> _
Public Class NkyShainSearchBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ取得メソッド
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="actionKbn"></param>
    ''' <param name="yobiMotoTyp"></param>
    ''' <param name="taisyoSyainKbn"></param>
    ''' <param name="bukaCodeFrom"></param>
    ''' <param name="bukaCodeTo"></param>
    ''' <param name="tsuki"></param>
    ''' <param name="kai"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal yobiMotoTyp As String, ByVal taisyoSyainKbn As String, ByVal bukaCodeFrom As String, ByVal bukaCodeTo As String, ByVal tsuki As Integer, ByVal kai As Integer, ByVal santeiKaishiYm As Integer) As NkyShainSearchResultData
        Dim targetDac As New NkyShainSearchResultDac
        Dim resultData As NkyShainSearchResultData
        ' All nine parameters go to SelectData in their declared order; any matching or range
        ' handling for bukaCodeFrom and bukaCodeTo is left to it.
        resultData = targetDac.SelectData(userContext, actionKbn, yobiMotoTyp, taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, tsuki, kai, santeiKaishiYm)
        Return resultData
    End Function

    ''' <summary>
    ''' 社員情報データ（営業日）を取得。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetShainInfoData(ByVal userContext As UserContextData, ByVal gymDate As String) As DataSet
        ' This method takes the plain UserContextData, not NkyUserContextData, and gymDate is
        ' passed as the string received, with no parsing.
        Dim targetDac As New NkyShainInfoHistoryDac
        Dim ds As DataSet
        '営業日で有効になっている社員情報を取得する
        ds = targetDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, gymDate, Nothing, Nothing, 0)
        Return ds
    End Function

End Class

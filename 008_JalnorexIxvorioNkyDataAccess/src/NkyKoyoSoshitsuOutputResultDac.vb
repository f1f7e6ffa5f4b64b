' Assembles everything the 雇用喪失連絡表 output needs into one NkyKoyoSoshitsuOutputResultData. It calls
' three data-access classes in turn and merges each returned DataSet into the matching part of the
' result. The order is: output-style history, then employee and insurance rows filtered by the
' caller's conditions, then CmmKomonsakiInfoDac data. All three calls take JimushoID,
' Komonsaki.NaibuID and SubSystemVersion from the same user context.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 雇用喪失連絡表 
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyKoyoSoshitsuOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Turns the business date into eight-digit year-month-day text. That is the form compared
    ''' against StartYmd/EndYmd in the queries it is passed to.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' SELECT処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="nkyCommonSelectCustomInfo">雇用喪失連絡表の個別指定用共通抽出条件</param>
    ''' <param name="shikakuBiFrom">資格日(FROM)</param>
    ''' <param name="shikakuBiTo">資格日(TO)</param>
    ''' <returns>
    ''' 検索結果のデータセット
    ''' </returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                               ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                               ByVal shikakuBiFrom As String, _
                               ByVal shikakuBiTo As String) As NkyKoyoSoshitsuOutputResultData

        Try

            ' All three loads below merge into this one object. A load adds its rows to the part
            ' named by its dac and leaves the other parts alone.
            Dim resultData As New NkyKoyoSoshitsuOutputResultData


            ' 「Dac:NkyOutputStyleHistoryDac」からデータを取得し、DataSetに転記
            SelectDataHistoryEach(resultData, New NkyOutputStyleHistoryDac(), userContext)

            ' 「Dac:NkyKoyoSoshitsuOutputDac」からデータを取得し、DataSetに転記
            SelectDataNkyShainInfoANDNkyShainHoken(resultData, nkyCommonSelectCustomInfo, shikakuBiFrom, shikakuBiTo, New NkyKoyoSoshitsuOutputDac(), userContext)

            ' 「Dac:CmmKomonsakiInfoDac」からデータを取得し、DataSetに転記
            SelectDataEach(resultData, New CmmKomonsakiInfoDac(), userContext)

            Return resultData

        Catch ex As Exception

            ' An exception from any of the three loads leaves this method without returning the
            ' partly filled result.
            Throw ex

        End Try


    End Function

    ''' <summary>
    ''' 取得処理の共通化
    ''' </summary>
    ''' <param name="resultData">DataSet格納処理</param>
    ''' <param name="dac">取得Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyKoyoSoshitsuOutputResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)
        ' マッピング対象Dacから、戻り値DataSetを取得
        Dim data As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

        ' 戻り値DataSetを結合
        resultData.FindDataset(dac.TypeDataSetId()).Merge(data)

    End Sub

    ''' <summary>
    ''' 取得処理の共通化（Historyを考慮）
    ''' </summary>
    ''' <param name="resultData">DataSet格納処理</param>
    ''' <param name="dac">取得Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <remarks></remarks>
    Private Sub SelectDataHistoryEach(ByVal resultData As NkyKoyoSoshitsuOutputResultData, _
                               ByVal dac As INkyHistoryDac, _
                               ByVal userContext As NkyUserContextData)
        ' マッピング対象Dacから、戻り値DataSetを取得
        Dim data As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion)

        ' 戻り値DataSetを結合
        resultData.FindDataset(dac.TypeDataSetId()).Merge(data)

    End Sub

    ''' <summary>
    ''' SELECT処理（社員情報&社員保険履歴）
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="nkyCommonSelectCustomInfo">雇用喪失連絡表の個別指定用共通抽出条件</param>
    ''' <param name="shikakuBiFrom">資格日(FROM)</param>
    ''' <param name="shikakuBiTo">資格日(TO)</param>
    ''' <param name="dac">取得Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <remarks></remarks>
    Private Sub SelectDataNkyShainInfoANDNkyShainHoken(ByVal resultData As NkyKoyoSoshitsuOutputResultData, _
                                                       ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                       ByVal shikakuBiFrom As String, _
                                                       ByVal shikakuBiTo As String, _
                                                       ByVal dac As NkyKoyoSoshitsuOutputDac, _
                                                       ByVal userContext As NkyUserContextData)

        ' Passes Nothing for the connection and transaction, so the query opens its own
        ' connection. The rows are merged into NkyShainAndnkyShainHokenData directly, whereas the
        ' other two loads look up their target by TypeDataSetId.
        resultData.NkyShainAndnkyShainHokenData.Merge(dac.SelectNkyShainInfoANDNkyShainHoken(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), nkyCommonSelectCustomInfo, shikakuBiFrom, shikakuBiTo, _
                                                                                                                             Nothing, Nothing, userContext.SubSystemVersion()))

    End Sub

End Class

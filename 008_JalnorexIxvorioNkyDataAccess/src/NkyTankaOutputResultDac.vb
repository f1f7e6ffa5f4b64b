' Answers a Tanka output request by choosing, from actionKbn, which queries to run and merging
' their DataSets into one NkyTankaOutputResultData. Value 1 loads the KoyouKbn choices, 2 loads
' history rows through NkyKyuyoShikyubiHistoryDac, and 3 loads the employee list. Value 4 loads
' the Tanka, Sikyu and Kojo rows of one KanriID in that order; any other value returns an empty
' result. Every helper creates a fresh DAC, and none passes a connection or transaction, so the
' three queries of case 4 share neither. Dates taken from the user context are formatted as
' yyyyMMdd strings before they reach the queries' StartYmd and EndYmd comparisons.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")>
Public Class NkyTankaOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' The pattern applied to userContext.GyomuDate, so the date reaches the SQL as an eight-digit
    ''' year-month-day string.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "単価一覧らーつ"

    ''' <summary>
    ''' 単価一覧データセット取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテプキストデータ</param>
    ''' <param name="actionKbn">処理区分</param>
    ''' <returns>単価一覧データセット</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                               ByVal initMonth As String, _
                               ByVal actionKbn As Integer, _
                               ByVal comData As NkyCommonSelectCustomInfo, _
                               ByVal kanriId As String, _
                               ByVal tsuki As Integer, _
                               ByVal tkiyohi As String, _
                               ByVal koyouKbnID As String, _
                               ByVal koyouKbnVal As String) As NkyTankaOutputResultData
        ' Exceptions from any helper or query are rethrown to the caller; nothing is caught for
        ' recovery.
        Try

            ' A new result object per call, so merged tables never carry rows over from an earlier
            ' request.
            Dim resultData As New NkyTankaOutputResultData

            ' Each case reads only some of the parameters. For example, initMonth matters only for
            ' case 1, and kanriId and tsuki only for case 4.
            Select Case actionKbn
                Case 1
                    ' 勤怠一覧作成条件の選択項目表示区分を取得
                    Me.SelectDataKoyoukbn(resultData, initMonth, New NkyTankaOutputDac, userContext)
                Case 2
                    ' 対象日付取得
                    Me.SelectDataObjectDate(resultData, New NkyKyuyoShikyubiHistoryDac, userContext)
                Case 3
                    ' 勤怠一覧作成条件の表示データが選択されているデータを取得
                    Me.SelectDataSyainInfo(resultData, New NkyTankaOutputDac, userContext, koyouKbnID, comData, koyouKbnVal, tkiyohi)
                Case 4
                    '選択された社員の雇用区分により表示項目があり、その項目の情報を取得 
                    Me.SelectDataTankaInfo(resultData, New NkyTankaOutputDac, userContext, kanriId, tsuki, tkiyohi, koyouKbnID)
                    ' Runs after the Tanka query, and each of the three queries merges into its
                    ' own table of the same result object.
                    Me.SelectDataSikyuInfo(resultData, New NkyTankaOutputDac, userContext, kanriId, tsuki, tkiyohi, koyouKbnID)
                    Me.SelectDataKojoInfo(resultData, New NkyTankaOutputDac, userContext, kanriId, tsuki, tkiyohi, koyouKbnID)
            End Select
            Return resultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 一覧条件を取得する
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataKoyoukbn(ByVal resultData As NkyTankaOutputResultData, _
                                   ByVal initMonth As String, _
                                   ByVal dac As NkyTankaOutputDac, _
                                   ByVal userContext As NkyUserContextData)
        ' initMonth is passed in the tsuki position of SelectKoyoukbn, and the formatted GyomuDate
        ' is the date that the KoyouKbn rows must be valid on.
        resultData.NkyKoyouKbnData.Merge(dac.SelectKoyoukbn(userContext.JimushoID, userContext.Komonsaki.NaibuID, initMonth, _
                                                         Format(userContext.GyomuDate, STR_FORMATYMD)))
    End Sub

    ''' <summary>
    ''' 対象日付を取得する
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataObjectDate(ByVal resultData As NkyTankaOutputResultData, _
                                     ByVal dac As INkyHistoryDac, _
                                     ByVal userContext As NkyUserContextData)
        ' The target dataset is found through the DAC's TypeDataSetId, so this helper depends only
        ' on the INkyHistoryDac interface and not on the concrete DAC passed in case 2.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                     Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 社員情報データセット
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="koyouKbnID"></param>
    ''' <param name="comData"></param>
    ''' <param name="koyouKbnVal"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataSyainInfo(ByVal resultData As NkyTankaOutputResultData, _
                                    ByVal dac As NkyTankaOutputDac, _
                                    ByVal userContext As NkyUserContextData, _
                                    ByVal koyouKbnID As String, _
                                    ByVal comData As NkyCommonSelectCustomInfo, _
                                    ByVal koyouKbnVal As String, _
                                    ByVal Tkiyohi As String)
        ' tkiyohi comes from the caller, not from the user context, so the employee list is
        ' filtered by the date the caller supplies.
        resultData.NkySyainInfoData.Merge(dac.SelectSyainInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                             koyouKbnID, comData, koyouKbnVal, Tkiyohi))
    End Sub

    ''' <summary>
    ''' 出力単価情報一覧を取得
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Tkiyohi"></param>
    ''' <param name="koyouKbnId"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataTankaInfo(ByVal resultData As NkyTankaOutputResultData, _
                           ByVal dac As NkyTankaOutputDac, _
                           ByVal userContext As NkyUserContextData, _
                           ByVal kanriID As String, _
                           ByVal Tsuki As Integer, _
                           ByVal Tkiyohi As String, _
                           ByVal koyouKbnId As String)
        ' The two empty arguments skip con and trans, so the query runs without a caller
        ' connection and receives SubSystemVersion as its dataVersion.
        resultData.NkyTankaInfoData.Merge(dac.SelectTankaInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                            kanriID, Tsuki, Tkiyohi, koyouKbnId, , , userContext.SubSystemVersion))
    End Sub

    Private Sub SelectDataSikyuInfo(ByVal resultData As NkyTankaOutputResultData, _
                          ByVal dac As NkyTankaOutputDac, _
                          ByVal userContext As NkyUserContextData, _
                          ByVal kanriID As String, _
                          ByVal Tsuki As Integer, _
                          ByVal Tkiyohi As String, _
                          ByVal koyouKbnId As String)
        ' SelectSikyuInfo takes tsuki before kanriID, the reverse of SelectTankaInfo. The
        ' arguments here follow that order, and any edit must keep it.
        resultData.NkySikyuuInfoData.Merge(dac.SelectSikyuInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                           Tsuki, kanriID, Tkiyohi, koyouKbnId))
    End Sub

    ''' <summary>
    ''' 出力控除情報一覧を取得
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="kanriID"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="Tkiyohi"></param>
    ''' <param name="koyouKbnId"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataKojoInfo(ByVal resultData As NkyTankaOutputResultData, _
                          ByVal dac As NkyTankaOutputDac, _
                          ByVal userContext As NkyUserContextData, _
                          ByVal kanriID As String, _
                          ByVal Tsuki As Integer, _
                          ByVal Tkiyohi As String, _
                          ByVal koyouKbnId As String)
        ' Uses the same argument order as the Sikyu call, tsuki before kanriID, matching
        ' SelectKojoInfo's signature.
        resultData.NkyKoyoInfoData.Merge(dac.SelectKojoInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                            Tsuki, kanriID, Tkiyohi, koyouKbnId))
    End Sub

#End Region
End Class

' Gathers data for a resident-tax output screen into a NkyJuminzeiOutputResultData, with actionKbn
' choosing the work. Action 1 merges two history datasets read as of the user's GyomuDate. Actions
' 2 and 3 call NkyJuminzeiOutputDac for the summary or for the per-employee breakdown and merge
' the result into KyuyoInfoDataForPrintDsValue. For both previews, the effective date passed to
' the DAC is built from the year of Komonsaki.FromJigyoNendo and the requested month.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 住民税入力データDACクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyJuminzeiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Formats GyomuDate as an 8-digit string for the history reads.
    ''' </summary>
    Private Const STR_FORMATYMD = "yyyyMMdd"

    ''' <summary>
    ''' 住民税入力データのデータを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>入力データ結果オブジェクト</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData _
                                , ByVal actionKbn As Integer _
                                , ByVal Tsuki As String _
                                , ByVal ShichosonCodeFrom As String _
                                , ByVal ShichosonCodeTo As String _
                                ) As NkyJuminzeiOutputResultData

        Try
            Dim resultData As New NkyJuminzeiOutputResultData

            '実施区分に応じたデータの抽出
            Select Case actionKbn
                ' Any actionKbn other than 1, 2 or 3 matches no case and returns the empty result.
                Case 1
                    '初期表示データ抽出
                    Me.SelectDataEach(resultData, New NkyKyuyoShikyubiHistoryDac, userContext)
                    Me.SelectDataEach(resultData, New NkyShichosonHistoryDac, userContext)
                ' Tsuki and the code range are used only by the two preview cases.
                Case 2
                    '住民税データプレビュー抽出
                    Me.SelectPrintNkyJuminzeiDataPrint(resultData, Tsuki, ShichosonCodeFrom, ShichosonCodeTo, New NkyJuminzeiOutputDac, userContext)
                Case 3
                    '住民税・内訳データプレビュー抽出
                    Me.SelectPrintNkyJuminzeiUchiwakeDataPrint(resultData, Tsuki, ShichosonCodeFrom, ShichosonCodeTo, New NkyJuminzeiOutputDac, userContext)
            End Select

            Return resultData
        Catch ex As Exception
            ' A failure in any DAC propagates, and no partial result is returned.
            Throw ex
        End Try

    End Function

    'NkyJuminzeiOutputデータセット のデータを取得する
    ''' <param name="resultData">SELECT結果オブジェクト。(OUT)</param>
    ''' <param name="dac">DACインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectPrintNkyJuminzeiDataPrint(ByVal resultData As NkyJuminzeiOutputResultData, ByVal Tsuki As String,
                                ByVal ShichosonCodeFrom As String, ByVal ShichosonCodeTo As String,
                                ByVal dac As NkyJuminzeiOutputDac,
                                ByVal userContext As NkyUserContextData)
        ' The Tekiyobi argument joins three parts: the FromJigyoNendo year, Tsuki left-padded with
        ' "0" to two characters, and "01". For example, Tsuki "4" becomes the year followed by
        ' "0401", and "11" gives "1101". A null Tsuki throws here, and a blank one becomes "00",
        ' even though the DAC treats a blank Tsuki as no month filter.
        resultData.KyuyoInfoDataForPrintDsValue.Merge( _
            dac.SelectPrintNkyJuminzeiData(
                        userContext.JimushoID _
                        , userContext.Komonsaki.NaibuID _
                        , Tsuki _
                        , NullReplace.NStr(userContext.Komonsaki.FromJigyoNendo.Year) & Tsuki.ToString.PadLeft(2, "0"c) & "01" _
                        , ShichosonCodeFrom _
                        , ShichosonCodeTo _
                        , dataVersion:=userContext.SubSystemVersion))
    End Sub

    'NkyJuminzeiOutputデータセット のデータを取得する
    ''' <param name="resultData">SELECT結果オブジェクト。(OUT)</param>
    ''' <param name="dac">DACインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectPrintNkyJuminzeiUchiwakeDataPrint(ByVal resultData As NkyJuminzeiOutputResultData, ByVal Tsuki As String, _
                                ByVal ShichosonCodeFrom As String, ByVal ShichosonCodeTo As String, _
                                ByVal dac As NkyJuminzeiOutputDac, _
                                ByVal userContext As NkyUserContextData)
        ' Dates and arguments are built exactly as in the summary path; only the DAC method
        ' differs, and the detail rows land in their own table within the same dataset.
        resultData.KyuyoInfoDataForPrintDsValue.Merge( _
            dac.SelectPrintNkyJuminzeiUchiwakeData(
                        userContext.JimushoID _
                        , userContext.Komonsaki.NaibuID _
                        , Tsuki _
                        , NullReplace.NStr(userContext.Komonsaki.FromJigyoNendo.Year) & Tsuki.ToString.PadLeft(2, "0"c) & "01" _
                        , ShichosonCodeFrom _
                        , ShichosonCodeTo _
                        , dataVersion:=userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' データセットの種類に応じたデータを抽出します
    ''' </summary>
    ''' <param name="resultData">結果オブジェクト</param>
    ''' <param name="dac">DACインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyJuminzeiOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' Reads one history master as of GyomuDate in yyyyMMdd form and merges it into the dataset
        ' that FindDataset returns for the DAC's TypeDataSetId.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                            Format(userContext.GyomuDate, STR_FORMATYMD), _
                            Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

End Class

' Assembles the employee search result for one office and client: basic settings on every call,
' department history only in operation mode, then an employee list chosen by the calling screen's
' type code. SelectData drives the whole flow. SelectBukaInfo merges department history into the
' dataset that the result already holds under the history DAC's dataset ID. Every query runs
' without an explicit connection or transaction and takes the business date from the user context.
' In month, bonus and insurance modes, a zero period value falls back to the same general query
' used for manual entry.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員検索結果情報
''' </summary>
''' <remarks>社員検索の一覧情報設定クラス</remarks>
<ClassVersion("11.3.0")>
Public Class NkyShainSearchResultDac
    Inherits Framework.DataAccess.DacBase

    ''' <summary>
    ''' Format for GyomuDate: a four-digit year, then a two-digit month and a two-digit day, with no
    ''' separators. Each employee query and the history query receive this eight-character string.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' 社員検索結果情報データセットの取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="actionKbn">0：操作　1：読込</param>
    ''' <param name="yobiMotoTyp">呼び元タイプ 1：手入力(H),2:住所変更,3:月次,4:月次印刷,5:賞与,6:賞与印刷,7:社会保険更新　8:更新,9:労社指定</param>
    ''' <param name="taisyoSyainKbn">1(現在の社員),2(退職社員全員),3(退職社員全員含む)</param>
    ''' <param name="bukaCodeFrom">配属部課コード　開始</param>
    ''' <param name="bukaCodeTo">配属部課コード　終了</param>
    ''' <param name="tsuki">処理月</param>
    ''' <param name="kai">処理回</param>
    ''' <param name="santeiKaishiYm">算定開始年月</param>
    ''' <returns>社員検索結果情報データセット</returns>
    Public Function SelectData(ByVal userContext As Data.NkyUserContextData, ByVal actionKbn As Integer, ByVal yobiMotoTyp As String,
                               ByVal taisyoSyainKbn As String, ByVal bukaCodeFrom As String, ByVal bukaCodeTo As String,
                               ByVal tsuki As Integer, ByVal kai As Integer, ByVal santeiKaishiYm As Integer) As NkyShainSearchResultData

        ' Failures are not handled here. An exception from any DAC leaves the method through the
        ' rethrow, and no partial result is returned.
        Try
            ' The result is filled piece by piece, and the one search DAC instance serves
            ' whichever branch of the Select Case runs.
            Dim result As New NkyShainSearchResultData
            Dim shainSearchDac As New NkyShainSearchDac

            Dim nkyBasicInfoDac As New NkyBasicInfoDac
            ' Basic info is loaded first on every call, whatever actionKbn and yobiMotoTyp are.
            result.NkyBasicInfoData = nkyBasicInfoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID)

            '部課情報の取得 1:読込は処理なし
            If actionKbn = 0 Then
                ' Only actionKbn 0 fetches department history; 1 (read) or any other value leaves
                ' that dataset untouched. The DAC is passed as INkyHistoryDac, so SelectBukaInfo
                ' works through that interface only.
                SelectBukaInfo(result, New NkyBukaHistoryDac, userContext)
            End If

            '社員情報の取得
            Select Case yobiMotoTyp
                ' Codes 1 and 2 always use the general query, filtered by taisyoSyainKbn and the
                ' department range, and ignore tsuki, kai and santeiKaishiYm. A code that matches
                ' no Case, for example "11" or Nothing, assigns no employee dataset, so the result
                ' returns with only basic and department data.
                Case "1", "2"
                    result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                     taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                      Nothing, Nothing, userContext.SubSystemVersion)
                Case "3" '月次
                    ' tsuki 0 uses the general query. A nonzero month such as 4 goes to
                    ' SelectShainInfoKyuyoMeisai with 4 instead. That call drops taisyoSyainKbn,
                    ' and this branch is the only one that also passes JigyoStartYmd.
                    If tsuki = 0 Then
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                         taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                         Nothing, Nothing, userContext.SubSystemVersion)
                    Else
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoKyuyoMeisai(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                               bukaCodeFrom, bukaCodeTo, tsuki, userContext.JigyoStartYmd, Nothing, Nothing, userContext.SubSystemVersion)
                    End If
                Case "4" '月次印刷
                    ' Uses the same zero-month fallback as code 3, but a nonzero month goes to the
                    ' print variant, which takes no JigyoStartYmd.
                    If tsuki = 0 Then
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                         taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                         Nothing, Nothing, userContext.SubSystemVersion)
                    Else
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoKyuyoPrint(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                               bukaCodeFrom, bukaCodeTo, tsuki, Nothing, Nothing, userContext.SubSystemVersion)
                    End If
                Case "5" '賞与
                    ' The bonus paths key on kai rather than tsuki. kai 0 falls back to the
                    ' general query, and any other round number is passed to the bonus detail
                    ' query.
                    If kai = 0 Then
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                         taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                         Nothing, Nothing, userContext.SubSystemVersion)
                    Else
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoSyoyoMeisai(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                               bukaCodeFrom, bukaCodeTo, kai, Nothing, Nothing, userContext.SubSystemVersion)
                    End If
                Case "6" '賞与印刷
                    ' Mirrors code 5 but calls the print query; tsuki is unused in both bonus
                    ' branches.
                    If kai = 0 Then
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                         taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                         Nothing, Nothing, userContext.SubSystemVersion)
                    Else
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoSyoyoPrint(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                              bukaCodeFrom, bukaCodeTo, kai, Nothing, Nothing, userContext.SubSystemVersion)
                    End If

                Case "7", "8" '社会保険更新、更新
                    ' Codes 7 and 8 share one path keyed on santeiKaishiYm. A value of 0 falls
                    ' back to the general query; any other year-month integer is handed unchanged
                    ' to the social insurance query.
                    If santeiKaishiYm = 0 Then
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizen(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                     taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                     Nothing, Nothing, userContext.SubSystemVersion)
                    Else
                        result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoSyakaiHokenDac(Format(userContext.GyomuDate, STR_FORMATYMD), userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                     bukaCodeFrom, bukaCodeTo, santeiKaishiYm, Nothing, Nothing, userContext.SubSystemVersion)
                    End If
                Case "9"
                    ' Code 9 has no period argument and always uses the JizenKoyo variant, with
                    ' the same filters as the general query.
                    result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoJizenKoyo(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                                     taisyoSyainKbn, bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                      Nothing, Nothing, userContext.SubSystemVersion)
                Case "10"
                    ' Code 10 takes no taisyoSyainKbn. It adds the client's FromJigyoNendo and
                    ' otherwise uses the same department range and business date.
                    result.NkyShainInfoDataSet = shainSearchDac.SelectShainInfoGensen(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.Komonsaki.FromJigyoNendo,
                                                                                      bukaCodeFrom, bukaCodeTo, Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                      Nothing, Nothing, userContext.SubSystemVersion)
            End Select

            Return result
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 部課履歴索引情報（源泉酬報以外処理）
    ''' </summary>
    Private Sub SelectBukaInfo(ByVal resultData As NkyShainSearchResultData, ByVal dac As INkyHistoryDac, ByVal userContext As Data.NkyUserContextData)
        With userContext
            ' Looks up the dataset already in resultData under the DAC's TypeDataSetId and merges
            ' the history rows into it, so the result keeps its own dataset. DataSet.Merge updates
            ' rows whose primary keys match and appends the rest.
            resultData.FindDataset(dac.TypeDataSetId).Merge(
                dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
        End With
    End Sub

End Class

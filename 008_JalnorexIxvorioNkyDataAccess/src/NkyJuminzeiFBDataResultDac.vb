' Gathers the data for one screen action into a new NkyJuminzeiFBDataResultData, with actionKbn
' deciding which DACs run. Each helper queries one DAC and merges the returned DataSet into the
' matching dataset of the same result object, so several loads build up in it. History DACs are
' read as of the user's GyomuDate, CmmKomonsakiInfoDac is read without a date, and the aggregation
' goes through NkyJuminzeiFBDataDac with the caller's filters.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 基本情報データDACクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyJuminzeiFBDataResultDac
    Inherits DacBase

    ''' <summary>
    ''' Formats GyomuDate as an 8-digit string with no separators before it is passed to the DACs.
    ''' </summary>
    Private Const STR_FORMATYMD = "yyyyMMdd"

    ''' <summary>
    ''' 住民税実績データのデータを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="actionKbn">実施区分</param>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                               ByVal tsuki As String, _
                               ByVal hurikomibi As String, _
                               ByVal tekiyobi As String, _
                               ByVal shichosonCodeFrom As String, _
                               ByVal shichosonCodeTo As String, _
                               ByVal actionKbn As Integer _
                              ) As NkyJuminzeiFBDataResultData

        Try
            Dim resultData As New NkyJuminzeiFBDataResultData

            '実施区分に応じたデータの抽出
            Select Case actionKbn
                ' Case 1 fills four history datasets plus the CmmKomonsakiInfo dataset. Any
                ' actionKbn other than 1, 2 or 3 matches no case and returns the empty result
                ' object.
                Case 1
                    '初期表示データ抽出
                    Me.SelectDataEachHistory(resultData, New NkyKyuyoShikyubiHistoryDac, userContext)
                    Me.SelectDataEachHistory(resultData, New NkyFurikomiBankHistoryDac, userContext)
                    Me.SelectDataEachHistory(resultData, New NkyShichosonHistoryDac, userContext)
                    Me.SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)
                    '子テーブルは中親履歴が引っ張ってくる
                    Me.SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)
                ' tsuki, hurikomibi, tekiyobi and the code range are used only in this case; the
                ' other cases ignore them.
                Case 2
                    '実行ボタン押下
                    Me.SelectJuminzeiFBDataInfo(resultData, New NkyJuminzeiFBDataDac, userContext, tsuki, hurikomibi, tekiyobi, shichosonCodeFrom, shichosonCodeTo)
                ' Only the output-style history is reloaded, so every other dataset in this fresh
                ' result stays empty.
                Case 3
                    '履歴選択押下
                    Me.SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)
            End Select

            Return resultData
        Catch ex As Exception
            ' A failure in any DAC propagates to the caller, and no partial result is returned.
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' データセットの種類に応じたデータを抽出します
    ''' </summary>
    ''' <param name="resultData">結果オブジェクト</param>
    ''' <param name="dac">DACインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyJuminzeiFBDataResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' FindDataset chooses the target by the DAC's TypeDataSetId, so each DAC fills its own
        ' dataset. This non-history variant passes no business date, only Nothing for the two
        ' optional arguments.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                            Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 履歴マスタに属するテーブルのデータを抽出します
    ''' </summary>
    ''' <param name="resultData">結果オブジェクト</param>
    ''' <param name="dac">DACインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyJuminzeiFBDataResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' Performs the same merge as SelectDataEach, but passes GyomuDate in yyyyMMdd form as the
        ' extra third argument that the history SelectInfo takes.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                            Format(userContext.GyomuDate, STR_FORMATYMD), _
                            Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>キーに合致するデータを取得する</summary>
    Public Sub SelectJuminzeiFBDataInfo(ByVal resultData As NkyJuminzeiFBDataResultData, _
                                ByVal dac As NkyJuminzeiFBDataDac, _
                                ByVal userContext As NkyUserContextData, _
                                ByVal tsuki As String, _
                                ByVal hurikomibi As String, _
                                ByVal tekiyobi As String, _
                                ByVal shichosonCodeFrom As String, _
                                ByVal shichosonCodeTo As String)

        ' GyomuDate fills the DAC's gyomuDate slot, while the caller's tekiyobi drives the query's
        ' validity tests. dataVersion is passed by name so that con and trans keep their Nothing
        ' defaults and the DAC takes its no-connection branch.
        resultData.NkyJuminzeiFBData.Merge( _
            dac.SelectJuminzeiFBDataInfo( _
                        userContext.JimushoID, _
                        userContext.Komonsaki.NaibuID, _
                        Format(userContext.GyomuDate, STR_FORMATYMD), _
                        tsuki, _
                        hurikomibi, _
                        tekiyobi, _
                        shichosonCodeFrom, _
                        shichosonCodeTo, _
                        dataVersion:=userContext.SubSystemVersion))

    End Sub

End Class

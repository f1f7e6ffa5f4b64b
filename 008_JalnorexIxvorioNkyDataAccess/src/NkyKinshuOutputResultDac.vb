' Fetches one of three lists into a NkyKinshuOutputResultData, chosen by an action number. Each
' helper calls a DAC's SelectInfo for the current office and client. It then merges the rows into
' the DataSet that resultData already holds under the DAC's TypeDataSetId. History DACs also
' receive the business date as a yyyyMMdd string.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 各種一覧出力用データ2アクセスクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
 Public Class NkyKinshuOutputResultDac
    Inherits DacBase

    '日付フォーマット
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "共通DAC呼び出し"
    ''' <summary>
    ''' 各種一覧出力データ2を取得します。
    ''' </summary>
    ''' <returns>各種一覧出力データ2（NkyKinshuOutputResultData）</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer) As NkyKinshuOutputResultData
        Try
            Dim resultData As New NkyKinshuOutputResultData

            ' Values 1, 2 and 3 each pick one DAC; any other value returns resultData with nothing
            ' merged.
            Select Case actionKbn
                Case 1
                    SelectDataEachHistory(resultData, New NkyKyuyoShikyubiHistoryDac(), userContext)                        '健保給与支給日履歴DAC
                Case 2
                    SelectDataEach(resultData, New NkyKyuyoMeisaiDac(), userContext)                                        '給与明細マスタDAC
                Case 3
                    SelectDataEachHistory(resultData, New NkyKinshuHistoryDac(), userContext)                              '健保金種履歴DAC
            End Select

            Return resultData

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 各種一覧出力データを取得します。
    ''' </summary>
    ''' <param name="resultData">各種一覧出力データ2（NkyKinshuOutputResultData）</param>
    ''' <param name="dac">各種一覧出力データDAC(INkyDac)</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKinshuOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' Merge needs FindDataset to return an existing DataSet for the ID; the fetched rows are
        ' added into it rather than replacing it.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Nothing, _
            Nothing, _
            userContext.SubSystemVersion _
        ))
    End Sub

    ''' <summary>
    ''' 各種一覧出力データを取得します。
    ''' </summary>
    ''' <param name="resultData">各種一覧出力データ（NkyKinshuOutputResultData）</param>
    ''' <param name="dac">各種一覧出力データDAC(INkyHistoryDac)</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyKinshuOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' For NkyKinshuHistoryDac the formatted date becomes @GyomuDate, so only flag-1 rows whose
        ' period covers the business date are merged.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Format(userContext.GyomuDate, STR_FORMATYMD), _
            Nothing, _
            Nothing, _
            userContext.SubSystemVersion _
        ))
    End Sub
#End Region

End Class

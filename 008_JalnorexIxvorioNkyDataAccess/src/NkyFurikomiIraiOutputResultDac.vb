' Gathers the data for the transfer-request output screen, in one of two modes chosen by an action
' code. In restore mode it merges the salary payment-date history and the payment-bank history
' into their own slots. Both histories are keyed by office, client internal ID and the business
' date formatted as yyyyMMdd. In print mode it passes the user context and the screen's filters to
' NkyFurikomiIraiOutputDac and merges the transfer lines into the print dataset. Each call returns
' a fresh container.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 振込依頼額出力の取得
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiIraiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' 日付フォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="actionKbn">処理区分（1:復元、2:印刷）</param>
    ''' <param name="nkyCommonSelectCustomInfo"></param>
    ''' <param name="Tsuki"></param>
    ''' <param name="SikyuubiFrom"></param>
    ''' <param name="SikyuubiTo"></param>
    ''' <param name="BankCodeFrom"></param>
    ''' <param name="BankCodeTo"></param>
    ''' <returns>振込依頼額出力データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                               ByVal actionKbn As Integer, _
                               ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                               ByVal Tsuki As String, _
                               ByVal SikyuubiFrom As String, _
                               ByVal SikyuubiTo As String, _
                               ByVal BankCodeFrom As String, _
                               ByVal BankCodeTo As String) As NkyFurikomiIraiOutputResultData
        Try
            Dim resultData As New NkyFurikomiIraiOutputResultData

            ' 1 means restore and 2 means print. Any other value matches no Case, and the
            ' container is returned empty.
            Select Case actionKbn
                ' The two history reads fill separate slots named by each DAC's TypeDataSetId, so
                ' their order does not matter.
                Case 1
                    '履歴の検索
                    SelectDataEach(resultData, New NkyKyuyoShikyubiHistoryDac, userContext)
                    SelectDataEach(resultData, New NkyFurikomiBankHistoryDac, userContext)
                Case 2
                    '印刷
                    SelectDataPrint(resultData, New NkyFurikomiIraiOutputDac, userContext, nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo)
            End Select

            '取得したデータを返す
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="resultData">給与支給日履歴、振込銀行履歴の結果データセット</param>
    ''' <param name="dac">給与支給日履歴、振込銀行履歴のDAC</param>
    ''' <param name="userContext">履歴用キー情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub SelectDataEach(ByVal resultData As NkyFurikomiIraiOutputResultData, _
                                         ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' The business date becomes eight digits with the year first. Merge requires the container
        ' to have a dataset for this DAC's id.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Format(userContext.GyomuDate, STR_FORMATYMD), , , _
            userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="resultData">振込依頼出力データの結果データセット</param>
    ''' <param name="dac">振込依頼出力データのDAC</param>
    ''' <param name="userContext">キー情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub SelectDataPrint(ByVal resultData As NkyFurikomiIraiOutputResultData, _
                                          ByVal dac As NkyFurikomiIraiOutputDac, _
                                          ByVal userContext As NkyUserContextData, _
                                          ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                          ByVal Tsuki As String, _
                                          ByVal SikyuubiFrom As String, _
                                          ByVal SikyuubiTo As String, _
                                          ByVal BankCodeFrom As String, _
                                          ByVal BankCodeTo As String)
        ' Nothing is passed for the connection and the transaction, so the output DAC takes its
        ' branch without a caller transaction. An empty filter string leaves that filter out of
        ' the query.
        resultData.FurikomiIraiOutputDataForPrint.Merge(dac.SelectFurikomiIraiOutputInfo( _
                                                        userContext.JimushoID,
                                                        userContext.Komonsaki.NaibuID,
                                                        Format(userContext.GyomuDate, STR_FORMATYMD),
                                                        nkyCommonSelectCustomInfo,
                                                        Tsuki,
                                                        SikyuubiFrom,
                                                        SikyuubiTo,
                                                        BankCodeFrom,
                                                        BankCodeTo,
                                                        Nothing, Nothing, userContext.SubSystemVersion))
    End Sub
End Class

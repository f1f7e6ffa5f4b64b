' Assembles the output result in three steps, run in order. First it reads client information from
' CmmKomonsakiInfoDac, then output-style history from NkyOutputStyleHistoryDac as of the client's
' FromJigyoNendo. Last it reads the print rows from NkyKoyoShutokuOutputDac, filtered by the
' acquisition-date range and CmmInfo. The first two steps go through the INkyDac and
' INkyHistoryDac interfaces and merge into the dataset that FindDataset returns for the DAC's
' TypeDataSetId. Any exception is rethrown as the same object.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' A.　雇用保険強制配分処理Dac
''' </summary>
<ClassVersion("1.0.27")> _
Public Class NkyKoyoShutokuOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Both the FromJigyoNendo date and the business date are sent as yyyyMMdd strings.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "Select"
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="shikakuFrom">資格取得Dateから</param>
    ''' <param name="shikakuTo">資格取得Date迄</param>
    ''' <param name="cmmInfo">共通項目</param>
    ''' <returns>結果データクラス</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal shikakuFrom As DateTime, ByVal shikakuTo As DateTime, ByVal cmmInfo As NkyCommonSelectCustomInfo) As NkyKoyoShutokuOutputResultData
        Try
            Dim resultData As New NkyKoyoShutokuOutputResultData

            ' A failure in an earlier step stops the later ones, because nothing here catches
            ' errors step by step.
            SelectDataEach(resultData, New CmmKomonsakiInfoDac(), userContext)
            SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac(), userContext)
            SelectDataPrint(resultData, New NkyKoyoShutokuOutputDac(), userContext, shikakuFrom, shikakuTo, cmmInfo)
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' サブDAC実行用
    ''' </summary>
    ''' <param name="resultData">結果データクラス</param>
    ''' <param name="dac">実行するDAC</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKoyoShutokuOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' The DataSet that receives the rows is chosen by the DAC's TypeDataSetId, so any INkyDac
        ' can be passed without changing this method.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' サブDAC実行用
    ''' </summary>
    ''' <param name="resultData">結果データクラス</param>
    ''' <param name="dac">実行するDAC</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyKoyoShutokuOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' The history query is read as of FromJigyoNendo rather than the business date used by the
        ' print query.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.Komonsaki.FromJigyoNendo.ToString(STR_FORMATYMD), , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 帳票データの取得
    ''' </summary>
    ''' <param name="resultData">結果クラス</param>
    ''' <param name="dac">DAC</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataPrint(ByVal resultData As NkyKoyoShutokuOutputResultData, ByVal dac As NkyKoyoShutokuOutputDac, ByVal userContext As NkyUserContextData, ByVal shikakuFrom As DateTime, ByVal shikakuTo As DateTime, ByVal cmmInfo As NkyCommonSelectCustomInfo)
        ' A shikakuFrom or shikakuTo equal to DateTime.MinValue leaves that side of the
        ' acquisition-date range open in the query.
        resultData.KoyoShutokuOutputDataForPrint.Merge(dac.SelectKoyoShutokuOutputInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString(STR_FORMATYMD), shikakuFrom, shikakuTo, cmmInfo, , , userContext.SubSystemVersion))
    End Sub

#End Region

End Class

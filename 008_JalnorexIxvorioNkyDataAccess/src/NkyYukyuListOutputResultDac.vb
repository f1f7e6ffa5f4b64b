' Wraps the Yukyu list queries into the result data types used by the caller. SelectData uses
' actionKbn to decide what to load; for value 1 it merges the basic-info history valid on the
' business date into the dataset matching the dac's TypeDataSetId. SelectYukyuData runs
' NkyYukyuListOutputDac.SelectYukyuInfo with the caller's filters and merges the rows into
' YukyuListTbl of a new NkyYukyuListOutputData.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.DataAccess.NkyYakushokuHistoryDac
<ClassVersion("1.0.0")> _
Public Class NkyYukyuListOutputResultDac
    Inherits DacBase
#Region "データ取得"
    ''' <summary>
    ''' データの取得
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="actionKbn"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As Data.NkyUserContextData, _
                               ByVal actionKbn As Integer) As NkyYukyuListOutputResultData

        Try

            Dim resultData As New NkyYukyuListOutputResultData

            ' Only actionKbn 1 loads anything; any other value returns an empty
            ' NkyYukyuListOutputResultData.
            Select Case actionKbn
                Case 1
                    '履歴ありデータの取得
                    SelectDataEachHistory(resultData, New NkyBasicInfoHistoryDac, userContext)
            End Select

            Return resultData

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 履歴なしのデータを取得する
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkySanteiOutputResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)
        resultData.FindDataset(dac.TypeDataSetId) _
            .Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 履歴ありのデータを取得する
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyYukyuListOutputResultData, _
                                      ByVal dac As INkyHistoryDac, _
                                      ByVal userContext As NkyUserContextData)
        ' The business date goes in as yyyyMMdd text, the form the history queries compare with
        ' StartYmd and EndYmd. con and trans stay at their defaults.
        resultData.FindDataset(dac.TypeDataSetId) _
            .Merge(dac.SelectInfo(userContext.JimushoID, _
                                  userContext.Komonsaki.NaibuID, _
                                  userContext.GyomuDate.ToString("yyyyMMdd"), , , _
                                  userContext.SubSystemVersion))
    End Sub
#End Region
#Region "情報の取得"
    ''' <summary>
    ''' 遊休対象者データの取得処理
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="shukeiTani"></param>
    ''' <param name="shugyoSts"></param>
    ''' <param name="fromChutoDate"></param>
    ''' <param name="toChutoDate"></param>
    ''' <param name="CommonSelectCustomInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectYukyuData(ByVal userContext As NkyUserContextData, _
                                       ByVal shukeiTani As Integer, _
                                       ByVal shugyoSts As String, _
                                       ByVal fromChutoDate As Date, _
                                       ByVal toChutoDate As Date, _
                                       ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo) As NkyYukyuListOutputData

        Try

            ' Filters pass through unchanged; blank or MinValue inputs reach SelectYukyuInfo,
            ' which decides which conditions to append.
            Dim nkyYukyuListOutputDac As New NkyYukyuListOutputDac()
            ' A new result object is built on each call, so the returned YukyuListTbl holds only
            ' this query's rows.
            Dim resultData As New NkyYukyuListOutputData()
            '遊休対象者一覧データを取得
            resultData.YukyuListTbl.Merge(nkyYukyuListOutputDac.SelectYukyuInfo(userContext, _
                                                                                shukeiTani, _
                                                                                shugyoSts, _
                                                                                fromChutoDate, _
                                                                                toChutoDate, _
                                                                                CommonSelectCustomInfo))
            Return resultData

        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class

' Looks up revised basic-salary output result data for printing. SelectData creates an empty
' result container and passes it to SelectDataPrint with a new NkyKyuyoInfoOutputDac.
' SelectDataPrint sends the user context's office ID, the client's internal ID, the application
' date, the paging info, two Nothing arguments and the subsystem version to SelectPrintData. It
' then merges the returned rows into the result's KyuyoInfoOutputDataForPrint table.
Imports Jalnorex.Ixvorio.Framework.DataAccess, Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoInfoOutputResultDac
    Inherits DacBase

#Region "メンバ変数"
#End Region

    ''' <summary>
    ''' 基本給与等改定情報出力結果のデータを検索する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト情報クラス</param>
    ''' <param name="TekiyoYMD">適用年月日(必須)</param>
    ''' <param name="commonSelectCustomInfo">ページインデックス</param>
    ''' <returns>検索結果</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                               ByVal TekiyoYMD As String, _
                               ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo _
                               ) As NkyKyuyoInfoOutputResultData

        ' Starting from a new, empty result means the merge adds only rows found by this call.
        Dim resultData As New NkyKyuyoInfoOutputResultData()

        ' Each call creates its own NkyKyuyoInfoOutputDac, so searches share no data-access
        ' object.
        SelectDataPrint(resultData, New NkyKyuyoInfoOutputDac(), userContext, TekiyoYMD, commonSelectCustomInfo)

        ' This is the same instance SelectDataPrint filled in place through Merge.
        Return resultData
    End Function

    ''' <summary>
    ''' 基本給与等改定情報出力結果データ(印刷用)を検索する
    ''' </summary>
    ''' <param name="resultData">検索結果格納クラス</param>
    ''' <param name="dac">データベース接続クラス</param>
    ''' <param name="userContext">ユーザコンテキスト情報クラス</param>
    ''' <param name="TekiyoYMD">適用年月日(必須)</param>
    ''' <param name="commonSelectCustomInfo">ページインデックス</param>
    Private Sub SelectDataPrint(ByVal resultData As NkyKyuyoInfoOutputResultData, _
                                ByVal dac As NkyKyuyoInfoOutputDac, _
                                ByVal userContext As NkyUserContextData, _
                                ByVal TekiyoYMD As String, _
                                ByVal commonSelectCustomInfo As NkyCommonSelectCustomInfo)

        '基本給与等改定情報出力結果データ(印刷用)を取得
        resultData.KyuyoInfoOutputDataForPrint.Merge( _
            dac.SelectPrintData(userContext.JimushoID, userContext.Komonsaki.NaibuID, TekiyoYMD, _
                                commonSelectCustomInfo, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

End Class

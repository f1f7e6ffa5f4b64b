' Fills an NkyRishokuOutputResultData for the retiree output by running one group of queries
' chosen by actionKbn. Each private helper calls a data-access object with values taken from
' NkyUserContextData, mostly JimushoID, a NaibuID and SubSystemVersion as the data version. The
' returned DataSet is merged into the result, either into the DataSet found by the object's
' TypeDataSetId or into RishokuOutputDataForPrint. Case 1 loads header history, print rows, basic
' info and pay-day info in that order; the other cases each load one source.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' 離職者出力
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.1.0")> _
Public Class NkyRishokuOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Turns GyomuDate into the text form that the queries compare against StartYmd/EndYmd. It
    ''' matches the yyyyMMdd form that NkyRishokuOutputDac builds for its own dates.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' 指定された内容にてデータを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="actionKbn">検索区分</param>
    ''' <param name="risCmmInfo">検索情報クラス</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer _
                               , ByVal risCmmInfo As NkyRishokuOutputCustomInfo, ByVal shikakuFrom As String _
                               , ByVal shikakuTo As String, ByVal listcount As Integer, ByVal cmmInfo As NkyCommonSelectCustomInfo) As NkyRishokuOutputResultData
        ' Forwards with an empty jimushoID and zero naibuID and kanriID. Only case 6 reads these,
        ' so that case queries with these defaults when reached through this overload.
        Return SelectData(userContext, actionKbn, risCmmInfo, shikakuFrom, shikakuTo, listcount, cmmInfo, "", 0, 0)
    End Function

    ''' <summary>
    ''' 指定された内容にてデータを取得する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="actionKbn">検索区分</param>
    ''' <param name="risCmmInfo">検索情報クラス</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer _
                               , ByVal risCmmInfo As NkyRishokuOutputCustomInfo, ByVal shikakuFrom As String _
                               , ByVal shikakuTo As String, ByVal listcount As Integer, ByVal cmmInfo As NkyCommonSelectCustomInfo _
                               , ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As Integer) As NkyRishokuOutputResultData

        Try
            ' Created per call. An actionKbn other than 1 to 6 returns it without running any
            ' query.
            Dim resultData As New NkyRishokuOutputResultData()

            Select Case actionKbn
                ' The four merges run in this order into the same result. shikakuFrom, shikakuTo
                ' and cmmInfo are used only in this case, where they are passed to
                ' SelectNkyRishokuOutputInfo.
                Case 1
                    '勤務ヘッダ情報
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)

                    '印刷用
                    SelectDataPrint1(resultData, New NkyRishokuOutputDac, userContext, shikakuFrom, shikakuTo, cmmInfo)

                    '所属選択
                    SelectDataEach(resultData, New NkyBasicInfoDac, userContext)

                    '計算締日の処理
                    SelectDataEach(resultData, New NkyKyuyoShikyubiDac, userContext)

                ' Reads CmmKomonsakiInfoDac data under the current Komonsaki NaibuID.
                Case 2
                    '昨年度の兼務先名を利用する為の処理
                    SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)

                ' Cases 3, 4 and 5 run the same NkyKyuyoMeisaiDac query and differ only in the
                ' NaibuID passed: Komonsaki.NaibuID, ZennenNaibuID and ZenZennenNaibuID
                ' respectively.
                Case 3
                    '明細取得
                    SelectDataMeisai(resultData, New NkyKyuyoMeisaiDac, userContext)

                Case 4
                    '明細取得
                    SelectDataMeisaiZenn(resultData, New NkyKyuyoMeisaiDac, userContext)

                Case 5
                    '明細取得
                    SelectDataMeisaiZenZenn(resultData, New NkyKyuyoMeisaiDac, userContext)
                Case 6
                    ' The only case that takes its keys from the jimushoID, naibuID and kanriID
                    ' arguments instead of userContext.
                    SelectKanriID(resultData, New NkyShainInfoShainDac, jimushoID, naibuID, kanriID)
            End Select

            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' 取得DB共通処理
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)

        ' Passes JimushoID, the current Komonsaki NaibuID and SubSystemVersion, with Nothing for
        ' the two arguments between them. The rows are merged into the result's DataSet for the
        ' same TypeDataSetId rather than assigned over it.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
                             userContext.JimushoID _
                           , userContext.Komonsaki.NaibuID _
                           , Nothing _
                           , Nothing _
                           , userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    ''' <summary>
    ''' 取得DB共通処理：履歴用
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)

        ' Same shape as SelectDataEach, but it also passes GyomuDate as yyyyMMdd, the extra
        ' argument that INkyHistoryDac.SelectInfo takes.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
                             userContext.JimushoID _
                           , userContext.Komonsaki.NaibuID _
                           , userContext.GyomuDate.ToString(NkyRishokuOutputResultDac.STR_FORMATYMD) _
                           , Nothing _
                           , Nothing _
                           , userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    ''' <summary>
    ''' 離職者出力_印刷処理１
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataPrint1(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyRishokuOutputDac, ByVal userContext As NkyUserContextData, ByVal shikakuFrom As String _
                               , ByVal shikakuTo As String, ByVal cmmInfo As NkyCommonSelectCustomInfo)

        ' Passes Nothing for con and trans, so SelectNkyRishokuOutputInfo takes its
        ' connection-less ExecSelect branch. The returned NkyRishokuOutputTbl rows are merged into
        ' RishokuOutputDataForPrint.
        resultData.RishokuOutputDataForPrint.Merge( _
            dac.SelectNkyRishokuOutputInfo( _
                             userContext.JimushoID _
                           , userContext.Komonsaki.NaibuID _
                           , userContext.GyomuDate.ToString(NkyRishokuOutputResultDac.STR_FORMATYMD) _
                           , shikakuFrom _
                           , shikakuTo _
                           , cmmInfo _
                           , Nothing _
                           , Nothing _
                           , userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    ''' <summary>
    ''' 離職者出力_印刷処理２
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataPrint2(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyRishokuOutputDac, ByVal userContext As NkyUserContextData, ByVal risCmmInfo As NkyRishokuOutputCustomInfo, ByVal listcount As Integer)

        ' Passes ZennenNaibuID and ZenZennenNaibuID as the A-side and B-side NaibuID of
        ' SelectNkyRishokuOutputInfo2. Its TotalShikyu rows are merged into the same
        ' RishokuOutputDataForPrint as the first print query.
        resultData.RishokuOutputDataForPrint.Merge( _
            dac.SelectNkyRishokuOutputInfo2( _
                             userContext.JimushoID _
                           , userContext.ZennenNaibuID _
                           , userContext.ZenZennenNaibuID _
                           , userContext.GyomuDate.ToString(NkyRishokuOutputResultDac.STR_FORMATYMD) _
                            , risCmmInfo _
                            , listcount _
                           , Nothing _
                           , Nothing _
                           , userContext.SubSystemVersion _
                           ) _
            )

    End Sub

    ''' <summary>
    ''' 離職者出力_計算締日に関する情報を再セット
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataMeisai(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyKyuyoMeisaiDac, ByVal userContext As NkyUserContextData)


        ' Only JimushoID, a NaibuID and the named DataVersion are passed, so the other SelectInfo
        ' arguments keep their defaults.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
                             userContext.JimushoID _
                           , userContext.Komonsaki.NaibuID _
                           , DataVersion:=userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    ''' <summary>
    ''' 離職者出力_前年
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    Private Sub SelectDataMeisaiZenn(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyKyuyoMeisaiDac, ByVal userContext As NkyUserContextData)


        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
                             userContext.JimushoID _
                           , userContext.ZennenNaibuID _
                           , DataVersion:=userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    Private Sub SelectDataMeisaiZenZenn(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyKyuyoMeisaiDac, ByVal userContext As NkyUserContextData)


        ' Same call as SelectDataMeisaiZenn, with ZenZennenNaibuID as the NaibuID.
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
                             userContext.JimushoID _
                           , userContext.ZenZennenNaibuID _
                           , DataVersion:=userContext.SubSystemVersion _
                           ) _
            )

    End Sub
    ''' <summary>
    ''' 離職者出力_キーマージ
    ''' </summary>
    ''' <param name="resultData">結果データセット格納</param>
    ''' <param name="dac">データアクセスoバジェクト</param>
    ''' <remarks></remarks>
    Private Sub SelectKanriID(ByVal resultData As NkyRishokuOutputResultData, ByVal dac As NkyShainInfoShainDac, ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As Integer)

        ' This three-key SelectInfo overload takes the explicit IDs given to SelectData rather
        ' than values from a user context. The result is merged under the DAC's TypeDataSetId like
        ' the other helpers.
        Dim ds As DataSet = dac.SelectInfo(jimushoID, naibuID, kanriID)

        resultData.FindDataset(dac.TypeDataSetId).Merge(ds)

    End Sub
End Class

' Gathers the data sets the transfer output needs and returns them in one
' NkyKyuyoFBDataResultData. SelectData picks which reads to run from actionKbn. It sends each read
' through a small helper that takes the office, internal ID, formatted business date and subsystem
' version from the user context and merges the rows into the matching dataset of the result. Every
' read runs without a caller connection or transaction.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与計算項目情報を処理するData Access Objectクラス
''' 給与計算項目情報の複数テーブルに対する処理
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoFBDataResultDac : Inherits DacBase

    ''' <summary>
    ''' Used wherever GyomuDate is passed down, so lower layers always receive eight-digit
    ''' year-month-day text.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"               ' 日付フォーマット

    ''' <summary>
    ''' データ種類毎にデータを抽出する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト情報</param>
    Public Function SelectData( _
        ByVal userContext As NkyUserContextData _
        , ByVal actionKbn As Integer _
        , ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo _
            , ByVal Tsuki As String _
            , ByVal Sikyuubi As String _
            , ByVal FurikomiBankID As String _
            ) As NkyKyuyoFBDataResultData
        Try
            Dim resultData As New NkyKyuyoFBDataResultData

            ' Action 1 loads the pay-date history, pay detail, bank history and output style
            ' history, plus the account rows fetched with "1". Action 2 loads the transfer rows.
            ' Action 3 reloads only the output style history. Any other value returns an empty
            ' result object.
            Select Case actionKbn
                Case 1
                    'データセットごとに検索
                    'データセットごとにDataAccessを設定
                    SelectDataEachHistory(resultData, New NkyKyuyoShikyubiHistoryDac, userContext)
                    ' This is the only read that goes through SelectDataEach, because
                    ' NkyKyuyoMeisaiDac is used as a non-history dac and receives no business
                    ' date.
                    SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
                    SelectDataEachHistory(resultData, New NkyFurikomiBankHistoryDac, userContext)
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)

                    'M_NkyShainFurikomiKozaへ提携行者名義用提携行者の取得
                    resultData.ShikinIdogGyoshaData = (New NkyShainFurikomiKozaDac).SelectInfoShikinIdoGyosha(userContext.JimushoID, _
                                                                                                              userContext.Komonsaki.NaibuID, _
                                                                                                              "1", _
                                                                                                              Nothing, _
                                                                                                              Nothing, _
                                                                                                              0)
                ' The branch tests only for Nothing, so an empty GWBankCd still takes the
                ' bank-code query. That path replaces KyuyoFBDataForPrint instead of merging into
                ' it, ignores FurikomiBankID and passes data version 0. The other path merges and
                ' passes SubSystemVersion.
                Case 2
                    ' 16.01.14 金支払処理 BEGIN
                    If IsNothing(nkyCommonSelectCustomInfo.GWBankCd) = False Then

                        '金支払FBデータ出力(振込依頼人コード・出力対象抽出分)
                        resultData.KyuyoFBDataForPrint = _
                            (New NkyKyuyoFBDataDac).SelectKyuyoFBDataInfoShikinIdo(userContext.JimushoID, _
                                                                                    userContext.Komonsaki.NaibuID, _
                                                                                    Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                                                    nkyCommonSelectCustomInfo, _
                                                                                    Tsuki, _
                                                                                    Sikyuubi, _
                                                                                    nkyCommonSelectCustomInfo.GWBankCd, _
                                                                                    Nothing, _
                                                                                    Nothing, _
                                                                                    0)
                    Else
                        ' Used when no GW bank code is set: the general transfer query, filtered
                        ' by FurikomiBankID when it is not empty.
                        SelectDataPrint(resultData, New NkyKyuyoFBDataDac, userContext, nkyCommonSelectCustomInfo _
                                        , Tsuki, Sikyuubi, FurikomiBankID)
                    End If
                    ' 16.01.14 金支払処理 END
                Case 3
                    '履歴テーブル検索を行う
                    SelectDataEachHistory(resultData, New NkyOutputStyleHistoryDac, userContext)
            End Select
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' データの取得処理
    ''' </summary>
    ''' <param name="resultData">取得するデータの箱</param>
    ''' <param name="dac">データの取得先</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoFBDataResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)
        ' FindDataset looks up the target dataset by the dac's TypeDataSetId. Merge then adds the
        ' fetched rows into it, so several reads can build up in one result object.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, _
                                                                       userContext.Komonsaki.NaibuID, _
                                                                       Nothing, _
                                                                       Nothing, _
                                                                       userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 履歴検索データの取得処理
    ''' </summary>
    ''' <param name="resultData">取得するデータの箱</param>
    ''' <param name="dac">データの取得先</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyKyuyoFBDataResultData, _
                               ByVal dac As INkyHistoryDac, _
                               ByVal userContext As NkyUserContextData)
        ' History dacs also receive the business date as yyyyMMdd text, which lets them select the
        ' rows in effect on that date.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, _
                                                                       userContext.Komonsaki.NaibuID, _
                                                                       Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                                       Nothing, _
                                                                       Nothing, _
                                                                       userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 帳票出力用のデータの取得処理
    ''' </summary>
    ''' <param name="resultData">取得するデータの箱</param>
    ''' <param name="dac">データの取得先</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataPrint(ByVal resultData As NkyKyuyoFBDataResultData, _
                                ByVal dac As NkyKyuyoFBDataDac, _
                                ByVal userContext As NkyUserContextData, _
                                ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo _
                                , ByVal Tsuki As String _
                                , ByVal Sikyuubi As String _
                                , ByVal FurikomiBankID As String _
                                )
        ' The returned DataSet holds KyuyoFBDataTbl, and Merge puts its rows into the table of the
        ' same name in KyuyoFBDataForPrint.
        resultData.KyuyoFBDataForPrint.Merge(dac.SelectKyuyoFBDataInfo(userContext.JimushoID, _
                                                              userContext.Komonsaki.NaibuID, _
                                                              Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                              nkyCommonSelectCustomInfo _
                                                                  , Tsuki _
                                                                  , Sikyuubi _
                                                                  , FurikomiBankID _
                                                                  , Nothing _
                                                                  , Nothing _
                                                                  , userContext.SubSystemVersion))
    End Sub
End Class

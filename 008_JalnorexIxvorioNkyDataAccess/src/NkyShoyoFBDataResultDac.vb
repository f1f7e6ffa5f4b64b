' Collects everything the bonus transfer-data screen needs into one NkyShoyoFBDataResultData,
' choosing the work by actionKbn. Value 1 loads the bonus details, the three histories and the
' fund-transfer provider data. Value 2 loads the transfer rows through NkyShoyoFBDataDac, using
' the GWBankCd variant when that code is set. Value 3 reloads only the output-style history. The
' private helpers locate each target DataSet by the DAC's TypeDataSetId and merge the DAC's result
' into it, with history DACs also receiving the business date as yyyyMMdd.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 賞与FBデータ作成結果Dacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoFBDataResultDac
    Inherits Framework.DataAccess.DacBase

#Region "定数"

    ''' <summary>
    ''' Used with VB Format to turn GyomuDate into the 8-digit text the history and FB-data queries
    ''' take.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region

    ''' <summary>
    ''' 賞与FBデータ作成結果データ取得
    ''' </summary>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <param name="nkyCommonSelectCustomInfo">選択項目カスタム情報</param>
    ''' <param name="kai">回</param>
    ''' <param name="sikyuubi">支給日</param>
    ''' <param name="actionKbn">アクション区部</param>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData, _
                                                          ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                          ByVal kai As String, _
                                                          ByVal sikyuubi As String, _
                                                          ByVal furikomiBankID As String, _
                                                          ByVal actionKbn As Integer) As NkyShoyoFBDataResultData

        Try
            Dim shoyoFBDataResultData As New NkyShoyoFBDataResultData

            ' Any actionKbn other than 1, 2 or 3 matches no case and returns a new, unfilled
            ' result object.
            Select Case actionKbn

                ' Each call merges into the result's own DataSet, so the order of these calls does
                ' not change what is loaded; the provider data is assigned directly instead of
                ' merged.
                Case 1 '初期データ取得
                    '賞与明細取得
                    SelectDataEach(shoyoFBDataResultData, New NkyShoyoMeisaiDac, userContext)
                    '賞与支給日履歴取得
                    SelectDataEachHistory(shoyoFBDataResultData, New NkyShoyoShikyubiHistoryDac, userContext)
                    '振込銀行履歴取得
                    SelectDataEachHistory(shoyoFBDataResultData, New NkyFurikomiBankHistoryDac, userContext)
                    '出力形態履歴取得
                    SelectDataEachHistory(shoyoFBDataResultData, New NkyOutputStyleHistoryDac, userContext)
                    '資金移動業者情報取得
                    shoyoFBDataResultData.ShikinIdogGyoshaData = New NkyShainFurikomiKozaDac().SelectInfoShikinIdoGyosha(
                       userContext.JimushoID,
                       userContext.Komonsaki.NaibuID,
                       "2",
                       Nothing, Nothing, 0)

                ' The choice between the two queries depends only on whether GWBankCd is Nothing.
                ' An empty string counts as set and therefore takes the GWBankCd path.
                Case 2 '賞与FBデータ作成結果データ
                    '賞与FBデータ作成基本情報データ
                    If IsNothing(nkyCommonSelectCustomInfo.GWBankCd) = False Then
                        ' This path replaces NkyShoyoFBData outright and passes dataVersion 0. The
                        ' other path merges into the existing DataSet and passes SubSystemVersion.
                        shoyoFBDataResultData.NkyShoyoFBData = New NkyShoyoFBDataDac().SelectShoyoFBDataInfoShikinIdo(userContext.JimushoID,
                                                                                                                                                                                       userContext.Komonsaki.NaibuID,
                                                                                                                                                                                       Format(userContext.GyomuDate, STR_FORMATYMD),
                                                                                                                                                                                       nkyCommonSelectCustomInfo,
                                                                                                                                                                                       kai,
                                                                                                                                                                                       sikyuubi,
                                                                                                                                                                                       nkyCommonSelectCustomInfo.GWBankCd, Nothing, Nothing, 0)
                    Else
                        ' The furikomiBankID argument is used only on this path; the GWBankCd path
                        ' ignores it.
                        SelectShoyoFBDataInfo(shoyoFBDataResultData, New NkyShoyoFBDataDac, userContext, nkyCommonSelectCustomInfo, kai, sikyuubi, furikomiBankID)
                    End If

                ' Only the output-style history is loaded here; the bonus details and the other
                ' histories are left empty.
                Case 3 '賞与FBデータ作成結果データ
                    '出力形態履歴最新データ取得
                    SelectDataEachHistory(shoyoFBDataResultData, New NkyOutputStyleHistoryDac, userContext)

            End Select

            ' The caller always receives a non-null object; failures in any query propagate
            ' through the Catch.
            Return shoyoFBDataResultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 賞与FBデータ作成データ取得
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">賞与FBデータ作成Dacクラス</param>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoFBDataResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' FindDataset picks the target by the DAC's TypeDataSetId, so one helper serves any
        ' INkyDac. Merge adds the fetched rows to whatever that DataSet already holds.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 賞与FBデータ作成データ取得（履歴）
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">賞与FBデータ作成Dacクラス</param>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShoyoFBDataResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' Differs from SelectDataEach only in passing the business date as yyyyMMdd to the history
        ' DAC.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 賞与FBデータ作成基本情報データ取得
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">賞与FBデータ作成Dacクラス</param>
    ''' <param name="userContext">ユーザコンテクスト</param>
    ''' <param name="nkySelectCustomInfo">選択項目カスタム情報</param>
    ''' <param name="kai">回</param>
    ''' <param name="sikyuubi">支給日</param>
    ''' <remarks></remarks>
    Public Sub SelectShoyoFBDataInfo(ByVal resultData As NkyShoyoFBDataResultData, _
                                                    ByVal dac As NkyShoyoFBDataDac, _
                                                    ByVal userContext As NkyUserContextData, _
                                                    ByVal nkySelectCustomInfo As NkyCommonSelectCustomInfo, _
                                                    ByVal kai As String, _
                                                    ByVal sikyuubi As String, _
                                                    ByVal furikomiBankID As String)
        ' Merges instead of assigning, so resultData.NkyShoyoFBData must already exist before this
        ' call.
        resultData.NkyShoyoFBData.Merge(dac.SelectShoyoFBDataInfo(userContext.JimushoID, _
                                                                                                     userContext.Komonsaki.NaibuID, _
                                                                                                     Format(userContext.GyomuDate, STR_FORMATYMD), _
                                                                                                     nkySelectCustomInfo, _
                                                                                                     kai, _
                                                                                                     sikyuubi, _
                                                                                                     furikomiBankID, Nothing, Nothing, _
                                                                                                     userContext.SubSystemVersion))
    End Sub

End Class

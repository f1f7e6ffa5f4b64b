' Fills one result data object for the attendance detail output according to an action code from 1
' to 5. Each case creates the DAC it needs, and a private helper calls that DAC's select and
' merges the returned DataSet into a dataset held by the result data. Every helper takes the
' office ID, the NaibuID from Komonsaki and the SubSystemVersion from the user context. The
' history loads and the category load also pass the business date formatted as yyyyMMdd. Code 3
' runs five loads in sequence into the same object, and the result is returned whatever was
' loaded.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute


''' <summary>
''' 勤怠明細出力の結果を返すDAC
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.47")> _
Public Class NkyKintaiMeisaiOutputResultDac
    Inherits DacBase

#Region " 定数宣言 "


    ''' <summary> 日付の書式(yyyyMMdd)</summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"


#End Region

#Region " Select処理 "

    ''' <summary>
    '''勤怠明細出力のSelect処理
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="initMonth">対象月</param>
    ''' <param name="actionKbn">操作区分(1:初期化処理 2:雇用区分の選択時 3:月単位更新選択時 </param>
    ''' <param name="KoyouKbnID">雇用区分ID</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns>画面遷移前の結果データクラス</returns>
    ''' <remarks>データクラス取得処理</remarks>
    ''' <Version>1.0.0</Version>
    ''' <create></create>
    ''' <update>2013/03/20</update>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal initMonth As String, ByVal actionKbn As Integer, Optional ByVal KoyouKbnID As String = Nothing, Optional ByVal tsuki As String = Nothing, Optional ByVal kanriID As String = Nothing) As NkyKintaiMeisaiOutputResultData

        ' Every DAC call happens inside this block. An exception from any select is rethrown to
        ' the caller, so a partly filled result data object is never returned.
        Try
            'インスタンス生成
            Dim resultData As New NkyKintaiMeisaiOutputResultData
            ' The output DAC serves codes 2, 4 and 5. Each of those cases creates a new instance
            ' and passes it to its helper, which calls SelectKoyoukbn, SelectTitleNames or
            ' SelectShain with no connection or transaction.
            Dim dac As NkyKintaiMeisaiOutputDac
            ' Used by codes 1 and 3 through SelectDataEachHistory. That helper passes the business
            ' date as yyyyMMdd, so 20 March 2013 becomes "20130320".
            Dim historyDac As NkyKyuyoShikyubiHistoryDac
            ' Loaded through SelectDataEach, which passes Nothing in both slots between NaibuID
            ' and the version instead of a date.
            Dim kyuyoDac As NkyKyuyoMeisaiDac
            ' A history DAC like the pay-date one, so its rows are selected for the formatted
            ' business date.
            Dim basicDac As NkyBasicInfoHistoryDac
            ' Also read through the history helper with the business date, in the fourth step of
            ' code 3.
            Dim kintaiDac As NkyKyuyoKintaiHistoryDac
            ' The last load in code 3, taken through SelectDataEach with no date argument.
            Dim yukyuuDac As NkyKyuyoYuukyuDac

            ' Codes outside 1 to 5 match no case, so an empty result data object is returned. Only
            ' codes 4 and 5 read KoyouKbnID, and only code 5 reads tsuki and kanriID. For those
            ' two codes initMonth has every "/" stripped before it is bound as the business date,
            ' so "2013/04/01" becomes "20130401". Code 2 passes initMonth unchanged as the month.
            Select Case actionKbn

                '初期化処理
                Case 1

                    'DAC呼び出し
                    historyDac = New NkyKyuyoShikyubiHistoryDac
                    'データセットの取得
                    SelectDataEachHistory(resultData, historyDac, userContext)

                '雇用区分を選択
                Case 2

                    'DAC呼び出し
                    dac = New NkyKintaiMeisaiOutputDac
                    'データセットの取得
                    SelectDataKoyoukbn(resultData, initMonth, dac, userContext)

                '月単位更新を選択
                Case 3

                    'DAC呼び出し
                    historyDac = New NkyKyuyoShikyubiHistoryDac
                    'データセットの取得（初期化処理と同様の情報）
                    SelectDataEachHistory(resultData, historyDac, userContext)
                    'DAC呼び出し
                    kyuyoDac = New NkyKyuyoMeisaiDac
                    'データセットの取得（給与明細のデータを取得する）
                    SelectDataEach(resultData, kyuyoDac, userContext)
                    'DAC呼び出し
                    basicDac = New NkyBasicInfoHistoryDac
                    'データセットの取得（社員情報のデータを取得する）
                    SelectDataEachHistory(resultData, basicDac, userContext)
                    'DAC呼び出し
                    kintaiDac = New NkyKyuyoKintaiHistoryDac
                    'データセットの取得（勤怠休暇履歴のデータを取得する）
                    SelectDataEachHistory(resultData, kintaiDac, userContext)
                    'DAC呼び出し
                    yukyuuDac = New NkyKyuyoYuukyuDac
                    'データセットの取得（給与有休のデータを取得する）
                    SelectDataEach(resultData, yukyuuDac, userContext)

                '直接見出し
                Case 4

                    'DAC呼び出し
                    dac = New NkyKintaiMeisaiOutputDac
                    'データセットの取得
                    SelectDataTitleNames(resultData, KoyouKbnID, initMonth, dac, userContext)

                '先頭行要素
                Case 5

                    'DAC呼び出し
                    dac = New NkyKintaiMeisaiOutputDac
                    'データセットの取得
                    SelectDataShain(resultData, KoyouKbnID, initMonth, tsuki, kanriID, dac, userContext)

            End Select
            'データクラスを返す
            Return resultData

        Catch ex As Exception
            '例外を再スローする
            Throw ex
        End Try
    End Function

    ''' <summary>データセット取得</summary>
    ''' 
    ''' <param name="resultData">戻り値</param>
    ''' <param name="dac">selectを呼び出すDAC</param>
    ''' <param name="userContext"></param>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create></create>
    ''' <update>2013/06/04</update>

    Private Sub SelectDataEach(ByVal resultData As NkyKintaiMeisaiOutputResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        'データセットの取得
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID _
                                                                       , userContext.Komonsaki.NaibuID _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       , userContext.SubSystemVersion))
    End Sub

    ''' <summary>データセット取得</summary>
    ''' 
    ''' <param name="resultData">戻り値</param>
    ''' <param name="dac">selectを呼び出すDAC</param>
    ''' <param name="userContext">戻り値</param>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update>2013/06/04</update>

    Private Sub SelectDataEachHistory(ByVal resultData As NkyKintaiMeisaiOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        'データセットの取得
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID _
                                                                       , userContext.Komonsaki.NaibuID _
                                                                       , Format(userContext.GyomuDate, STR_FORMATYMD) _
                                                                       , Nothing _
                                                                       , Nothing _
                                                                       , userContext.SubSystemVersion))
    End Sub

    ''' <summary>選択データをセット（雇用区分マスタ)</summary>
    ''' 
    ''' <param name="resultData">戻り値</param>
    ''' <param name="initMonth">表示する月</param>
    ''' <param name="userContext">戻り値</param>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update></update>

    Private Sub SelectDataKoyoukbn(ByVal resultData As NkyKintaiMeisaiOutputResultData, ByVal initMonth As String, ByVal dac As NkyKintaiMeisaiOutputDac, ByVal userContext As NkyUserContextData)
        'データセットの取得
        resultData.KoyoukbnInfoProperty.Merge(dac.SelectKoyoukbn(userContext.JimushoID _
                                                                    , userContext.Komonsaki.NaibuID _
                                                                    , initMonth _
                                                                    , Format(userContext.GyomuDate, STR_FORMATYMD) _
                                                                    , Nothing _
                                                                    , Nothing _
                                                                    , userContext.SubSystemVersion))
    End Sub
    ''' <summary>データセット取得(項目名マスタ)</summary>
    ''' 
    ''' <param name="resultData">戻り値</param>
    ''' <param name="initMonth">表示する月</param>
    ''' <param name="dac">selectを呼び出すDAC</param>
    ''' <param name="userContext"></param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create></create>
    ''' <update></update>

    Private Sub SelectDataTitleNames(ByVal resultData As NkyKintaiMeisaiOutputResultData, ByVal koyouKbnID As String, ByVal initMonth As String, ByVal dac As NkyKintaiMeisaiOutputDac, ByVal userContext As NkyUserContextData)
        'データセットの取得
        resultData.TitleNamesProperty.Merge(dac.SelectTitleNames(userContext.JimushoID _
                                                                , userContext.Komonsaki.NaibuID _
                                                                , koyouKbnID _
                                                                , initMonth.Replace("/", String.Empty) _
                                                                , Nothing _
                                                                , Nothing _
                                                                , userContext.SubSystemVersion))
    End Sub


    ''' <summary>データセット取得(月単位更新)</summary>
    ''' 
    ''' <param name="resultData">戻り値</param>
    ''' <param name="initMonth">表示する月</param>
    ''' <param name="dac">selectを呼び出すDAC</param>
    ''' <param name="userContext">戻り値</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks></remarks>
    ''' <Version>1.0.0</Version>
    ''' <create>2013/03/20</create>
    ''' <update>2013/06/04</update>
    Private Sub SelectDataShain(ByVal resultData As NkyKintaiMeisaiOutputResultData, ByVal koyouKbnID As String, ByVal initMonth As String, ByVal tsuki As String, ByVal kanriID As String, ByVal dac As NkyKintaiMeisaiOutputDac, ByVal userContext As NkyUserContextData)
        'データセットの取得
        resultData.ShainProperty.Merge(dac.SelectShain(userContext.JimushoID _
                                                        , userContext.Komonsaki.NaibuID _
                                                        , koyouKbnID _
                                                        , initMonth.Replace("/", String.Empty) _
                                                        , tsuki _
                                                        , kanriID _
                                                        , Nothing _
                                                        , Nothing _
                                                        , userContext.SubSystemVersion))
    End Sub

#End Region

End Class

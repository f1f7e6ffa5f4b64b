' Builds one result dataset for the pay statement output screens. An integer action code picks
' which Dac objects to query, and each query's table is merged into the matching part of the
' result. Every query is scoped by the office ID and the client's internal ID from the user
' context and passes the subsystem version; most also pass the business date. SelectData is the
' only public entry point, and each private helper makes one query and merges its rows. The
' helpers only add rows into the shared result and never clear it, so the order of calls decides
' what the result already holds.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data.Common

''' <summary>
''' 給与明細書出力情報テーブルアクセスクラス
''' </summary>
<ClassVersion("10.0.0")> _
Public Class NkyKyuyoMeisaiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Turns the user context's business date into an eight-digit year-month-day string. Every
    ''' date-filtered query here receives the date in this form.
    ''' </summary>
    Const STR_FORMATYMD As String = "yyyyMMdd" '書式：年月日


    ''' <summary>
    ''' データ取得処理
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="initMonth">初期表示する月(yyyyMM、yyyyMM)</param>
    ''' <param name="actionKbn">プロシージャ選択区分</param>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal initMonth As String,
                               ByVal actionKbn As Integer,
                               ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo,
                               ByVal Tsuki As String,
                               ByVal SikyuubiFrom As String,
                               ByVal SikyuubiTo As String,
                               ByVal KoyouKbnID As String,
                               ByVal cloudKyuyoOutputKbn As String) As NkyKyuyoMeisaiOutputResultData
        Try
            ' One result object is shared by all the helpers in the chosen branch. It is returned
            ' as is, so a code with no matching branch yields an empty result.
            Dim datas As New NkyKyuyoMeisaiOutputResultData

            Select Case actionKbn
                ' Runs four lookups in a fixed order: payment date history, output style, basic
                ' info version, then the pay statement count. Each one merges into the table named
                ' by its Dac's TypeDataSetId, or into the count table.
                Case 1  '外部集計期間設定、帳票イメージパターンパターン設定、給与明細書出力データ項目選択単票で使用
                    '最終支給日と支払月を取得
                    Dim dacSikyubi As New NkyKyuyoShikyubiHistoryDac
                    Me.SelectDataEach(datas, dacSikyubi, userContext)
                    '印字条件テーブルから帳票イメージパターン情報を取得
                    Dim dacStyle As New NkyOutputStyleHistoryDac
                    Me.SelectDataEach(datas, dacStyle, userContext)
                    '基本情報テーブルから版数を取得
                    Dim dacBasic As New NkyBasicInfoHistoryDac
                    ' SelectDataEachHistory makes the same SelectInfo call and merge as
                    ' SelectDataEach. Either helper works with any INkyHistoryDac.
                    Me.SelectDataEachHistory(datas, dacBasic, userContext)
                    '給与明細が何件あるのかカウントする
                    Me.SelectDataKyuyomeisaiCnt(datas, initMonth, New NkyKyuyoMeisaiOutputDac, userContext)

                ' Only this branch uses the custom select info, month, payment date range,
                ' employment category and cloud output arguments. The other branches ignore them,
                ' so callers may pass Nothing for them there.
                Case 2  '常駐データ生成コマンド実行
                    'テーブルの全データを取得
                    Me.SelectDataPrint(datas, New NkyKyuyoMeisaiOutputDac, userContext, nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, KoyouKbnID, cloudKyuyoOutputKbn)

                ' Loads the denomination table and the basic info version, but not the payment
                ' dates or output style that code 1 loads.
                Case 3  '給与明細書出力データ項目選択　一覧で使用
                    '金種
                    Dim dac As New NkyKinshuHistoryDac
                    Me.SelectDataEach(datas, dac, userContext)
                    '基本情報テーブルから版数を取得
                    Dim dacBasic As New NkyBasicInfoHistoryDac
                    Me.SelectDataEachHistory(datas, dacBasic, userContext)

                ' Only this branch and code 1 read initMonth. Here it is passed on to the
                ' employment category query unchanged.
                Case 4  '外部集計期間設定で使用
                    Me.SelectDataKoyoukbn(datas, initMonth, New NkyKyuyoMeisaiOutputDac, userContext)
                ' Loads only the output style table. This is the same query as the second step of
                ' code 1.
                Case 5
                    Dim dac As New NkyOutputStyleHistoryDac
                    Me.SelectDataEach(datas, dac, userContext)
            End Select

            Return datas

        Catch ex As Exception
            ' Any failure from a Dac or a merge reaches the caller as an exception, so no partly
            ' filled result is returned.
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' 各現在版数のデータを取得し、データセットにマージする(基本情報テーブル等)
    ''' </summary>
    ''' <param name="resultData">給与明細書出力情報データセット</param>
    ''' <param name="dac">履歴管理テーブルDac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyKyuyoMeisaiOutputResultData, ByVal dac As INkyHistoryDac, _
            ByVal userContext As NkyUserContextData)

        '履歴管理テーブルのデータを読み込みマージ
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
             dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各現在版数のデータを取得し、データセットにマージする(履歴非対応テーブル等)
    ''' </summary>
    ''' <param name="resultData">給与明細書出力情報データセット</param>
    ''' <param name="dac">履歴管理テーブルDac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyKyuyoMeisaiOutputResultData, ByVal dac As INkyHistoryDac, _
            ByVal userContext As NkyUserContextData)

        '履歴管理テーブルのデータを読み込みマージ
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
             dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 雇用区分情報を取得し、データセットにマージする
    ''' </summary>
    ''' <param name="resultData">給与明細書出力情報データセット</param>
    ''' <param name="initMonth">初期表示する月(yyyyMM、yyyyMM)</param>
    ''' <param name="dac">給与明細書出力情報Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataKoyoukbn(ByVal resultData As NkyKyuyoMeisaiOutputResultData, ByVal initMonth As String, ByVal dac As NkyKyuyoMeisaiOutputDac, ByVal userContext As NkyUserContextData)

        ' The month string and the formatted business date are both sent, and the rows are merged
        ' into KoyoukbnInfo.
        resultData.KoyoukbnInfo.Merge(dac.SelectKoyoukbn(userContext.JimushoID, userContext.Komonsaki.NaibuID, initMonth, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' 給与明細の件数を取得し、データセットにマージする
    ''' </summary>
    ''' <param name="resultData">給与明細書出力情報データセット</param>
    ''' <param name="initMonth">初期表示する月(yyyyMM、yyyyMM)</param>
    ''' <param name="dac">給与明細書出力情報Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataKyuyomeisaiCnt(ByVal resultData As NkyKyuyoMeisaiOutputResultData, ByVal initMonth As String, ByVal dac As NkyKyuyoMeisaiOutputDac, ByVal userContext As NkyUserContextData)

        ' initMonth is accepted but not forwarded. The count query gets only the office ID, client
        ' ID and version, with no date filter.
        resultData.NkyKyuyoMeisaiCnt.Merge(dac.SelectKyuyomeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    '''印字データを取得し、データセットにマージする
    ''' </summary>
    ''' <param name="resultData">給与明細書付加情報データセット</param>
    ''' <param name="dac">Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataPrint(ByVal resultData As NkyKyuyoMeisaiOutputResultData, ByVal dac As NkyKyuyoMeisaiOutputDac, ByVal userContext As NkyUserContextData,
                                ByVal nkyCommonSelectCustomInfo As NkyCommonSelectCustomInfo,
                                ByVal Tsuki As String,
                                ByVal SikyuubiFrom As String,
                                ByVal SikyuubiTo As String,
                                ByVal KoyouKbnID As String,
                                ByVal cloudKyuyoOutputKbn As String)
        ' The client's name goes first, ahead of the office ID. All filter arguments from
        ' SelectData are forwarded in order, and the rows merge into KyuyoInfoDataForPrint.
        resultData.KyuyoInfoDataForPrint.Merge _
        (dac.SelectPrintData(userContext.Komonsaki.Name, userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), nkyCommonSelectCustomInfo, Tsuki, SikyuubiFrom, SikyuubiTo, KoyouKbnID, cloudKyuyoOutputKbn, Nothing, Nothing, userContext.SubSystemVersion))
    End Sub

End Class

' Runs one of five lookups, chosen by an integer action code, and merges the rows it fetches into
' one result data object returned to the caller. Codes 1, 3 and 5 share a helper that takes any
' history data-access object and merges its rows into the dataset that object identifies. Codes 2
' and 4 use the bonus detail output data-access object to fetch either employment-category items
' or print data. Every query is keyed by the user context's office, client internal ID, business
' date and subsystem version.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

<Framework.Library.Attribute.ClassVersionAttribute("10.0.0")> _
    Public Class NkyShoyoMeisaiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Every business date is sent to the data-access calls as an eight-digit year-month-day string
    ''' in this format.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''Mod 2013/12/11 賞与支給日履歴管理機能の修正
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal actionKbn As Integer, ByVal SubTitle As String, ByVal Kai As String, ByVal KobetuSikyubiFrom As String, ByVal KobetuSikyubiTo As String, ByVal KoyouKbnID As String, ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal cloudKyuyoOutputKbn As String) As NkyShoyoMeisaiOutputResultData
        Try
            Dim result As New NkyShoyoMeisaiOutputResultData

            ' A code outside 1 to 5 matches no case, so an empty result object comes back without
            ' any query being run.
            Select Case actionKbn
                Case 1 '0.年２履歴
                    '賞与支給日
                    SelectDataEach(result, New NkyShoyoShikyubiHistoryDac, userContext)
                Case 2  '1.変数２
                    '選択された雇用形態区分に該当する可変項目(変数2～変数10)を取得する
                    SelectDataKoyoukbn(result, Kai, New NkyShoyoMeisaiOutputDac, userContext)

                Case 3 '2.帳票スタイル
                    '帳票スタイル
                    SelectDataEach(result, New NkyOutputStyleHistoryDac, userContext)
                Case 4 '3.帳票作成
                    '選択された雇用形態区分に該当する帳票作成用の情報を取得する
                    SelectDataPrint(result, SubTitle, Kai, KobetuSikyubiFrom, KobetuSikyubiTo, KoyouKbnID, CommonSelectCustomInfo, cloudKyuyoOutputKbn, New NkyShoyoMeisaiOutputDac, userContext)

                Case 5 '4.勤怠履歴
                    '選択された雇用形態区分に該当する勤怠項目を取得する
                    SelectDataEach(result, New NkyKinshuHistoryDac, userContext)
            End Select

            Return result

        Catch ex As Exception
            Throw ex
        End Try

    End Function
    ''End 賞与支給日履歴管理機能の修正

#Region " 3.Cacheを調べ、なければデータベースより読み込む(ヘッダーと明細1件ずつ) "
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoMeisaiOutputResultData, ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' The target table is found through the dataset ID that each history dac reports, so this
        ' one line fills a different dataset for each of the three history dacs.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Nothing, Nothing, userContext.SubSystemVersion))
    End Sub
#End Region

#Region " 1.選択された雇用形態区分に該当する可変項目(変数2～変数10)を取得する "
    Private Sub SelectDataKoyoukbn(ByVal resultData As NkyShoyoMeisaiOutputResultData, ByVal Kai As String, ByVal dac As NkyShoyoMeisaiOutputDac, ByVal userContext As NkyUserContextData)

        ''Mod 2014/11/30 （出力印字順設定）賞与項目編集の内容変更
        resultData.KoyoukbnInfo.Merge(dac.SelectKoyoukbn(userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Kai, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub
#End Region

#Region " 2.選択された雇用形態区分に該当する帳票作成用の情報を取得する "
    Private Sub SelectDataPrint(ByVal resultData As NkyShoyoMeisaiOutputResultData, ByVal SubTitle As String, ByVal Kai As String, ByVal KobetuSikyubiFrom As String, ByVal KobetuSikyubiTo As String, ByVal KoyouKbnID As String, ByVal CommonSelectCustomInfo As NkyCommonSelectCustomInfo, ByVal cloudKyuyoOutputKbn As String, ByVal dac As NkyShoyoMeisaiOutputDac, ByVal userContext As NkyUserContextData)

        ''Mod 2015/06/16 (Cloud対応)(給与その２)
        ''Mod 2015/09/03 「分類②ＣＳＶ作成」の各帳票作成機能の拡張（PDF編集部分）
        resultData.ShoyoInfoDataForPrint.Merge(dac.SelectPrintData(userContext.Komonsaki.Name, SubTitle, userContext.JimushoID, userContext.Komonsaki.NaibuID, Format(userContext.GyomuDate, STR_FORMATYMD), Kai, KobetuSikyubiFrom, KobetuSikyubiTo, KoyouKbnID, CommonSelectCustomInfo, cloudKyuyoOutputKbn, Nothing, Nothing, userContext.SubSystemVersion))
        ''End (Cloud対応)(給与その２)

    End Sub
#End Region

End Class

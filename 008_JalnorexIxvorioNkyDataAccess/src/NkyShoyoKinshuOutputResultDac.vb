' Fetches the starting data for this output by choosing one DAC from actionKbn. Its rows are
' merged into the matching typed DataSet inside a fresh NkyShoyoKinshuOutputResultData. History
' DACs are queried with the user's business date; the detail DAC is queried by the office keys
' alone.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data


''' <summary>
''' 給与管理シート出力ＤＡＣクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoKinshuOutputResultDac
    Inherits DacBase

    ''' <summary> 書式指示子 </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "データ取得"
    ''' <summary>
    ''' 賞与見込手当支給の初期データを取得します
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="actionKbn">対象データ区分（1:標準日→翌月標準日、2:翌月標準日データ、3:人事異動データ）</param>
    ''' <returns>賞与見込手当支給の結果データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData _
                             , ByVal actionKbn As Integer) As NkyShoyoKinshuOutputResultData
        Try
            Dim resultData As New NkyShoyoKinshuOutputResultData  'データセット

            ' actionKbn 1 and 3 take the history path, and 2 takes the plain path. Any other value
            ' matches no Case and returns the result with nothing merged.
            Select Case actionKbn
                Case 1
                    '標準日→翌月標準日
                    SelectDataEachHistory(resultData, New NkyShoyoShikyubiHistoryDac, userContext)
                Case 2
                    '翌月標準日データ
                    SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
                Case 3
                    '人事異動データ
                    SelectDataEachHistory(resultData, New NkyKinshuHistoryDac, userContext)
            End Select

            Return resultData
        Catch ex As Exception
            '呼出元で処理
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 各データを取得（年管理されないデータ）
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoKinshuOutputResultData _
        , ByVal dac As INkyDac _
        , ByVal userContext As NkyUserContextData)

        ' Merge adds the fetched rows to the DataSet that the result already holds under
        ' TypeDataSetId, so that typed instance is kept rather than replaced.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, , , userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 各データを取得
    ''' </summary>
    ''' <param name="resultData">賞与査定・高額者の結果データ</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyShoyoKinshuOutputResultData _
        , ByVal dac As INkyHistoryDac _
        , ByVal userContext As NkyUserContextData)

        ' GyomuDate is formatted with STR_FORMATYMD into an eight-digit, zero-padded
        ' year-month-day string and passed in the history DAC's date position. The two skipped
        ' optional arguments keep their defaults.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                                                                       Format(userContext.GyomuDate, STR_FORMATYMD), , ,
                                                                       userContext.SubSystemVersion))
    End Sub

#End Region


End Class

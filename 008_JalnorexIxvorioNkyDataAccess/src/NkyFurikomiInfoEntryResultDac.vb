' Loads and rewrites the payment-bank history for the transfer-information entry screen. The
' history is keyed by the office, the client's internal ID and the business date taken from the
' user context. SelectData builds a fresh result container and fills the dataset slot named by the
' history DAC's TypeDataSetId. DeleteInsertData opens its own connection and transaction, then
' replaces the stored rows for that key with the rows in the same slot. Both directions go through
' a DAC passed as INkyHistoryDac, so the slot lookup and the key arguments stay the same for
' reading and for writing.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 振込情報入力の取得
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiInfoEntryResultDac
    Inherits DacBase

    ''' <summary>
    ''' 日付フォーマット
    ''' </summary>
    ''' <remarks></remarks>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>振込情報入力データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyFurikomiInfoEntryResultData
        Try
            ' A new container on every call means the result holds only the rows merged below and
            ' nothing left over from an earlier call.
            Dim resultData As New NkyFurikomiInfoEntryResultData

            '履歴の検索
            SelectDataEach(resultData, New NkyFurikomiBankHistoryDac, userContext)
            '取得したデータを返す
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">履歴情報のDAC</param>
    ''' <param name="userContext">履歴用キー情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub SelectDataEach(ByVal resultData As NkyFurikomiInfoEntryResultData, _
                                         ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        ' The business date is formatted with yyyyMMdd, which gives eight digits with the year
        ' first. The two skipped arguments keep SelectInfo's defaults, and the last argument
        ' passes the data version. Merge adds the fetched rows into the container's existing
        ' dataset for this DAC, so FindDataset must return a dataset for this id.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Format(userContext.GyomuDate, STR_FORMATYMD), , , _
            userContext.SubSystemVersion))
    End Sub

    ''' <summary>
    ''' 振込情報（結果データ）を更新する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">振込情報データ</param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
                                     ByVal resultData As NkyFurikomiInfoEntryResultData) As INkyDac
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Framework.DataAccess.Connection.Create("Pap05DB")
            ' The connection is opened before BeginTransaction because a transaction can only be
            ' started on an open connection.
            con.Open()

            'トランザクション開始
            Dim trans As SqlClient.SqlTransaction = con.BeginTransaction

            ' The delete and the insert run inside one transaction, so either both take effect or
            ' neither does.
            Try
                '各テーブルのデータを削除・挿入する

                '振込銀行履歴
                DeleteInsertDataEach(resultData, New NkyFurikomiBankHistoryDac, userContext, con, trans)

                'トランザクションをコミットする
                trans.Commit()
            Catch ex As Exception
                'トランザクションをロールバックする
                trans.Rollback()
                ' After the rollback the exception is rethrown, so the caller still sees the
                ' failure.
                Throw ex

            Finally
                ' This inner Finally closes the connection after either a commit or a rollback.
                If Not con Is Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw ex
        Finally
            ' The outer Finally disposes the same connection object. It also covers failures in
            ' Create, Open or BeginTransaction, which happen before the inner block is reached.
            If Not con Is Nothing Then
                con.Dispose()
            End If
        End Try
    End Function

    ''' <summary>
    ''' データを削除・挿入する
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">履歴情報のDAC</param>
    ''' <param name="userContext">履歴用キー情報</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub DeleteInsertDataEach(ByVal resultData As NkyFurikomiInfoEntryResultData, _
                                     ByVal dac As INkyHistoryDac, _
                                     ByVal userContext As NkyUserContextData, _
                                     ByVal con As SqlClient.SqlConnection, _
                                     ByVal trans As SqlClient.SqlTransaction)
        ' If the container has no dataset for this DAC's slot, the whole block is skipped and the
        ' stored rows are neither deleted nor replaced.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        ' Every stored row for the office, client and business-date key is deleted first. The
        ' dataset's rows are then inserted with the user's ID, so the dataset takes the place of
        ' what was stored for that key.
        If ds IsNot Nothing Then
            '既存データの削除
            dac.DeleteInfo( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                Format(userContext.GyomuDate, STR_FORMATYMD), _
                con, trans, userContext.SubSystemVersion)

            '新規データの挿入
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub
End Class

' Reads the source bank details and the payment-bank history for the transfer-request screen, and
' writes back only the history. SelectData fills two slots of one fresh container. One slot comes
' from a plain INkyDac keyed by office and client internal ID only. The other comes from a history
' DAC that also takes the business date as yyyyMMdd. DeleteInsertData opens its own connection and
' transaction, and replaces the history rows for that key with the container's rows as one unit.
' The source bank data is loaded but never written back.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 振込依頼額印鑑作成の取得
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyFurikomiInyoResultDac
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
    ''' <returns>結果データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyFurikomiInyoResultData
        Try
            ' Each call starts from an empty container, so only the two reads below populate it.
            Dim resultData As New NkyFurikomiInyoResultData

            '振込元金融機関情報の検索
            SelectDataEach(resultData, New CmmKomonsakiBankDac, userContext)

            '履歴の検索
            SelectDataEachHistory(resultData, New NkyFurikomiBankHistoryDac, userContext)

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
    ''' <param name="dac">情報のDAC</param>
    ''' <param name="userContext">キー情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub SelectDataEach(ByVal resultData As NkyFurikomiInyoResultData, _
                                         ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        With userContext
            ' This lookup takes no date argument. The two skipped arguments are the connection and
            ' transaction slots of INkyDac.SelectInfo, so the DAC runs without any caller
            ' transaction and only the data version is passed.
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                                                            .JimushoID, .Komonsaki.NaibuID, _
                                                            , , .SubSystemVersion))

        End With
    End Sub

    ''' <summary>
    ''' データを取得する
    ''' </summary>
    ''' <param name="resultData">結果データセット</param>
    ''' <param name="dac">履歴情報のDAC</param>
    ''' <param name="userContext">履歴用キー情報</param>
    ''' <remarks></remarks>
    Private Overloads Sub SelectDataEachHistory(ByVal resultData As NkyFurikomiInyoResultData, _
                                         ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)
        With userContext
            ' Unlike the read above, the history lookup is narrowed by the business date,
            ' formatted as eight digits with the year first. Merge requires FindDataset to return
            ' a dataset for this id.
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                .JimushoID, .Komonsaki.NaibuID, _
                Format(.GyomuDate, STR_FORMATYMD), , , _
                .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' 振込情報（結果データ）を更新する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">結果データ</param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
                                     ByVal resultData As NkyFurikomiInyoResultData) As NkyFurikomiInyoResultDac
        Dim con As SqlClient.SqlConnection = Nothing
        Try
            con = Framework.DataAccess.Connection.Create("Pap05DB")
            ' The connection must be open before BeginTransaction can start a transaction on it.
            con.Open()

            'トランザクション開始
            Dim trans As SqlClient.SqlTransaction = con.BeginTransaction

            ' Only the history slot is written, and both its delete and its insert run under this
            ' one transaction.
            Try
                '各テーブルのデータを削除・挿入する

                '振込銀行履歴
                DeleteInsertDataEach(resultData, New NkyFurikomiBankHistoryDac, userContext, con, trans)


                'トランザクションをコミットする
                trans.Commit()
            Catch ex As Exception
                'トランザクションをロールバックする
                trans.Rollback()
                ' The exception is rethrown after the rollback, so the failure reaches the caller.
                Throw ex

            Finally
                ' The connection is closed here after either a commit or a rollback, and the outer
                ' Finally disposes the same object.
                If Not con Is Nothing Then
                    con.Close()
                End If
            End Try
        Catch ex As SqlClient.SqlException
            Throw ex
        Finally
            ' Disposal also runs when Create, Open or BeginTransaction throws before the inner
            ' block is reached.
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
    Private Overloads Sub DeleteInsertDataEach(ByVal resultData As NkyFurikomiInyoResultData, _
                                     ByVal dac As INkyHistoryDac, _
                                     ByVal userContext As NkyUserContextData, _
                                     ByVal con As SqlClient.SqlConnection, _
                                     ByVal trans As SqlClient.SqlTransaction)
        ' If the container holds no dataset for the history slot, nothing is deleted or inserted.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            ' The delete removes every stored row for the office, client and business-date key.
            ' The insert then writes the dataset's rows stamped with the user's ID, so the stored
            ' history becomes exactly what the container carried.
            With userContext
                '既存データの削除
                dac.DeleteInfo( _
                    .JimushoID, .Komonsaki.NaibuID, _
                    Format(.GyomuDate, STR_FORMATYMD), _
                    con, trans, .SubSystemVersion)

                '新規データの挿入
                dac.InsertInfo(ds, con, trans, .SubSystemVersion, .User.UserID)

            End With


        End If
    End Sub
End Class

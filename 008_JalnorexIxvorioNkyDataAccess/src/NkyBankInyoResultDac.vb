' Loads and saves the data behind NkyBankInyoResultData for the user's office and internal ID.
' SelectData merges two reads into child DataSets of one result: CmmBankDac read by key only, and
' NkyShiyouBankHistoryDac read with the business date. DeleteInsertData writes back only the
' NkyShiyouBankHistoryDac data. In one new transaction it deletes the stored rows for the key and
' date, inserts the supplied rows, and commits, rolling back on any exception.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 口座情報入力必須項目Dacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyBankInyoResultDac
    Inherits DacBase

#Region "定数"
    ''' <summary>
    ''' Turns GyomuDate into an eight-digit year-month-day string for the history DAC's date
    ''' argument.
    ''' </summary>
    Const STR_FORMATYMD As String = "yyyyMMdd"  'DateTimeから年月日への変換指定文字列

#End Region

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <returns>変更処理結果</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyBankInyoResultData

        Try
            '処理結果用データセット定義
            Dim resultData As New NkyBankInyoResultData

            '指定されたデータ種別IDのデータセット型に該当するテーブル毎に処理する
            'ユーザー環境の各項目
            SelectDataEach(resultData, New CmmBankDac, userContext)

            '履歴のマスタは直前の処理対象日(業務日付の前日)付きのデータを使用
            SelectDataEachHistory(resultData, New NkyShiyouBankHistoryDac, userContext)


            Return resultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 銀行情報の取得を行う()
    ''' </summary>
    ''' <param name="resultData">結果データのデータセット</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyBankInyoResultData, _
        ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)

        ' CmmBankDac is called through the plain INkyDac SelectInfo, which takes no date. Its
        ' result is merged into the child DataSet that FindDataset returns for its TypeDataSetId.
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge( _
                dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Nothing, Nothing, .SubSystemVersion))
        End With
    End Sub

    ''' <summary>
    ''' 銀行情報の取得(履歴データ存在)を行う()
    ''' </summary>
    ''' <param name="resultData">結果データのデータセット</param>
    ''' <param name="dac">データアクセスオブジェクト</param>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory(ByVal resultData As NkyBankInyoResultData, _
        ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData)


        ' History DACs take the formatted business date in addition to the key pair. Connection
        ' and transaction are Nothing, so the read runs on its own.
        With userContext
            resultData.FindDataset(dac.TypeDataSetId).Merge( _
                dac.SelectInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), Nothing, Nothing, .SubSystemVersion))
        End With

    End Sub


    ''' <summary>
    ''' 変更処理
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="resultData">更新した値を保持するデータセット</param>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As NkyUserContextData, _
           ByVal resultData As NkyBankInyoResultData) As NkyBankInyoResultData

        Try
            ' The connection and transaction are created here, so the delete and insert cannot
            ' join a transaction the caller already holds.
            Using con As SqlClient.SqlConnection = Framework.DataAccess.Connection.Create("Pap05DB")
                con.Open()
                Dim trans As SqlClient.SqlTransaction = con.BeginTransaction
                Try
                    '削除・登録処理
                    DeleteInsertDataEach(resultData, New NkyShiyouBankHistoryDac, userContext, con, trans)

                    ' Reached only when both the delete and the insert return without an
                    ' exception; otherwise both are rolled back and the exception is rethrown.
                    trans.Commit()

                Catch ex As Exception
                    trans.Rollback()
                    Throw ex
                Finally
                    ' Closes the connection on every path, in addition to the disposal the Using
                    ' block performs.
                    If con IsNot Nothing Then
                        con.Close()
                    End If
                End Try
            End Using

        Catch ex As SqlClient.SqlException
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 登録処理各種(分類によって一部の処理が異なるため専用)
    ''' </summary>
    ''' <param name="resultData">処理結果データセット</param>
    ''' <param name="dac">Dacクラス</param>
    ''' <param name="userContext">ユーザー情報保持クラス</param>
    ''' <param name="con">データベース接続情報</param>
    ''' <param name="trans">トランザクション</param>
    ''' <remarks></remarks>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyBankInyoResultData, _
                             ByVal dac As INkyHistoryDac, ByVal userContext As NkyUserContextData, _
                             ByVal con As SqlClient.SqlConnection, _
                             ByVal trans As SqlClient.SqlTransaction)

        ' If FindDataset returns Nothing, nothing is deleted or inserted. Deleting before
        ' inserting on the same transaction makes the supplied rows replace those already stored
        ' for the key and date.
        Dim dsEach As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If dsEach IsNot Nothing Then
            'データセットがある場合のみ処理

            With userContext
                'データが存在しないケースでも正常終了扱いとする
                dac.DeleteInfo(.JimushoID, .Komonsaki.NaibuID, Format(.GyomuDate, STR_FORMATYMD), con, trans, userContext.SubSystemVersion)

                'データが存在しないケースでも正常終了扱いとする
                dac.InsertInfo(dsEach, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
            End With

        End If

    End Sub

End Class

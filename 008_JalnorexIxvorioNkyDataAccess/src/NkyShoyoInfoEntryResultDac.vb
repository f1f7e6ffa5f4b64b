' Gathers several datasets for one office into a composite NkyShoyoInfoEntryResultData and writes
' part of it back. SelectData asks each of seven INkyDac objects for its rows and merges them into
' the sub-dataset found by that DAC's TypeDataSetId. DeleteInsertData opens one connection and one
' transaction. For four datasets it deletes the stored rows and inserts the dataset's rows,
' committing only after all four succeed. The history DAC variant limits its delete to the period
' that contains the user context's FromJigyoNendo value.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

<ClassVersion("1.1.0")> _
Public Class NkyShoyoInfoEntryResultDac
    Inherits DacBase

    ''' <summary>
    ''' This eight-digit form is passed as StartYmd to the history DAC, whose period test compares
    ''' it with the StartYmd and EndYmd columns.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "業務メソッド"
    ''' <summary>
    ''' 帳票用データを取得
    ''' </summary>
    ''' <param name="userContext">UserContextP</param>
    ''' <returns>NkyShoyoInfoEntryResultData</returns>
    Public Function SelectData(ByVal userContext As Data.NkyUserContextData) As Data.NkyShoyoInfoEntryResultData

        Try
            Dim result As New Data.NkyShoyoInfoEntryResultData

            ' Each call runs its own select without a shared connection or transaction, so each of
            ' the seven reads sees the data as of its own call.
            SelectDataEach(result, New NkyShoyoLayoutDac, userContext)
            SelectDataEach(result, New NkyShoyoSonotaDac, userContext)
            SelectDataEach(result, New NkyShoyoKoumokuZokuseiDac, userContext)
            SelectDataEach(result, New NkyShoyoKojoDac, userContext)
            SelectDataEach(result, New NkyShoyoShikyuDac, userContext)
            SelectDataEach(result, New NkyKoyouKbnDac, userContext)
            ' Of the seven datasets loaded here, DeleteInsertData writes back through only four
            ' DACs.
            SelectDataEach(result, New NkyShainInfoDac, userContext)

            Return result

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' データ個別取得
    ''' </summary>
    ''' <param name="resultData">帳票用データセット</param>
    ''' <param name="dac">DAC</param>
    ''' <param name="userContext">UserContext</param>
    Private Sub SelectDataEach(ByVal resultData As Data.NkyShoyoInfoEntryResultData, _
                                   ByVal dac As INkyDac, _
                                   ByVal userContext As Data.NkyUserContextData)

        ' The two empty arguments leave con and trans at Nothing. Merge appends the fetched rows
        ' to the sub-dataset already held by the result, and because the result is new on each
        ' SelectData call, rows do not build up across calls.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                                                                        userContext.JimushoID, _
                                                                        userContext.Komonsaki.NaibuID, _
                                                                        , , _
                                                                        userContext.SubSystemVersion))
    End Sub
    ''' <summary>
    ''' データセットのデータをDBに登録する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="resultData">帳票用データセット</param>
    Public Function DeleteInsertData(ByVal userContext As Data.NkyUserContextData, _
                                  ByVal resultData As Data.NkyShoyoInfoEntryResultData) As INkyDac


        Try
            ' All deletes and inserts below share this single connection and the transaction begun
            ' on it, so the stored data changes as one unit.
            Using con As SqlClient.SqlConnection = _
                Connection.Create("Pap05DB")
                con.Open()

                Dim trans As System.Data.SqlClient.SqlTransaction = con.BeginTransaction()
                Try

                    'データ削除処理と登録処理
                    DeleteInsertDataEach(resultData, _
                                         New NkyShoyoSonotaDac, _
                                         userContext, _
                                         con, _
                                         trans)

                    DeleteInsertDataEach(resultData, _
                                         New NkyShoyoLayoutDac, _
                                         userContext, _
                                         con, _
                                         trans)

                    DeleteInsertDataEach(resultData, _
                                         New NkyShoyoKojoDac, _
                                         userContext, _
                                         con, _
                                         trans)

                    ' The history DAC deletes only the period containing FromJigyoNendo, while the
                    ' three calls above clear all of the office's rows in their tables.
                    DeleteInsertDataEachHistory(resultData, _
                                         New NkyShoyoShikyuHistoryDac, _
                                         userContext, _
                                         con, _
                                         trans)

                    'コミット
                    trans.Commit()

                Catch ex As Exception
                    ' A failure in any of the four pairs undoes every delete and insert already
                    ' made, so no deletion is kept without its replacement rows. The exception is
                    ' then rethrown.
                    trans.Rollback()
                    Throw ex
                Finally
                    ' Close runs after either commit or rollback, and the Using block then
                    ' disposes the closed connection.
                    con.Close()
                End Try
            End Using
        Catch ex As SqlException
            Throw ex
        Finally
        End Try
    End Function
    ''' <summary>
    ''' データ削除とデータ登録
    ''' </summary>
    ''' <param name="resultData">帳票用データセット</param>
    ''' <param name="dac">DAC</param>
    ''' <param name="userContext">UserContext</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As Data.NkyShoyoInfoEntryResultData, _
                                       ByVal dac As INkyDac, _
                                       ByVal userContext As Data.NkyUserContextData, _
                                       ByVal con As SqlConnection, _
                                       ByVal trans As SqlTransaction)

        ' If the composite result has no dataset under this key, Nothing comes back and the DAC is
        ' skipped, leaving its stored rows untouched.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' Deleting first and inserting second replaces the stored rows with the dataset's rows. In
        ' the other order, the delete would also remove the rows just inserted.
        If ds IsNot Nothing Then

            'データ削除
            dac.DeleteInfo(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            con, _
                            trans, _
                            userContext.SubSystemVersion)

            'データ登録
            dac.InsertInfo(ds, _
                           con, _
                           trans, _
                            userContext.SubSystemVersion, _
                           userContext.User.UserID)
        End If

    End Sub
    '2016/03/23　標準改修反映　START
    ''' <summary>
    ''' データ削除とデータ登録
    ''' </summary>
    ''' <param name="resultData">帳票用データセット</param>
    ''' <param name="dac">DAC</param>
    ''' <param name="userContext">UserContext</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    Private Sub DeleteInsertDataEachHistory(ByVal resultData As Data.NkyShoyoInfoEntryResultData, _
                                       ByVal dac As INkyHistoryDac, _
                                       ByVal userContext As Data.NkyUserContextData, _
                                       ByVal con As SqlConnection, _
                                       ByVal trans As SqlTransaction)

        ' This is the same lookup as DeleteInsertDataEach, and a missing dataset skips both steps.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' FromJigyoNendo, formatted with STR_FORMATYMD, becomes an eight-digit string. The rows
        ' whose StartYmd to EndYmd range contains it are deleted, and then every row of ds is
        ' inserted, whatever its period.
        If ds IsNot Nothing Then

            'データ削除
            dac.DeleteInfo(userContext.JimushoID, _
                            userContext.Komonsaki.NaibuID, _
                            Format(userContext.Komonsaki.FromJigyoNendo, STR_FORMATYMD), _
                            con, _
                            trans, _
                            userContext.SubSystemVersion)

            'データ登録
            dac.InsertInfo(ds, _
                           con, _
                           trans, _
                           userContext.SubSystemVersion, _
                           userContext.User.UserID)
        End If

    End Sub
    '2016/03/23　標準改修反映　END
#End Region

End Class

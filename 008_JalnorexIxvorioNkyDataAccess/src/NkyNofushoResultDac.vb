' Collects and saves the data behind a payment-slip result by delegating to several Dacs that
' share the INkyDac interface. SelectData merges each Dac's rows for the user's office and
' internal ID into the sub-dataset named by that Dac's TypeDataSetId. DeleteInsertData replaces
' the stored basic-info and payment-slip rows on one connection and one transaction. Database
' errors are rethrown as Pap05DBException with the original as the inner exception.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Public Class NkyNofushoResultDac
    Inherits DacBase

    ''' <summary>
    ''' 納付書結果を検索する。
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>納付書結果データセット</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyNofushoResultData

        ' Any exception, not only a SqlException, is wrapped here, unlike DeleteInsertData, which
        ' wraps only SqlException.
        Try

            Dim resultData As New NkyNofushoResultData

            ' No connection or transaction is passed, so these reads are not grouped in one
            ' transaction here.
            SelectDataEach(resultData, New CmmKomonsakiInfoDac, userContext)
            SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            SelectDataEach(resultData, New NkyNofushoDac, userContext)
            SelectDataEach(resultData, New NkyShainInfoDac, userContext)
            SelectDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext)
            SelectDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext)

            SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext)
            SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext)
            SelectDataEach(resultData, New NkyKyuyoShikyubiDac, userContext)


            Return resultData

        Catch ex As Exception
            'データベースアクセス時にエラーが発生した場合
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' 納付書データを取得する。個別Dac（関連情報）用。
    ''' </summary>
    ''' <param name="resultData">納付書結果情報</param>
    ''' <param name="dac">個別Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    Private Sub SelectDataEach(ByVal resultData As NkyNofushoResultData, _
                               ByVal dac As INkyDac, _
                               ByVal userContext As NkyUserContextData)

        ' Merge adds the fetched rows to the sub-dataset and matches rows by primary key where the
        ' tables define one. If FindDataset returns Nothing, this call throws and SelectData
        ' reports it as a database error.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo(userContext.JimushoID, _
                                                         userContext.Komonsaki.NaibuID, _
                                                         Nothing, _
                                                         Nothing, _
                                                         userContext.SubSystemVersion))

    End Sub

''' <summary>
    '''   納付書データを登録する
''' </summary>
''' <param name="userContext">ユーザーコンテキスト情報</param>
''' <param name="resultData">納付書データ</param>
    Public Sub DeleteInsertData(ByVal userContext As NkyUserContextData, _
                           ByVal resultData As NkyNofushoResultData)

        Try
            Using con As System.Data.SqlClient.SqlConnection = Connection.Create("Pap05DB")
                con.Open()

                ' Both Dacs run inside this one transaction. Commit is reached only if both
                ' delete-insert pairs succeed, and leaving the Using block without committing
                ' rolls every change back.
                Using trans As System.Data.SqlClient.SqlTransaction = con.BeginTransaction()

                    ' Basic info is replaced before payment-slip data, and both see the same
                    ' transaction.
                    DeleteInsertDataEach(resultData, New NkyBasicInfoDac, userContext, con, trans)
                    DeleteInsertDataEach(resultData, New NkyNofushoDac, userContext, con, trans)

                    trans.Commit()
                End Using

                con.Close()
            End Using


        Catch ex As System.Data.SqlClient.SqlException
            'データベースアクセス時にエラーが発生した場合
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub

    ''' <summary>
    ''' 納付書データを登録する。個別Dac用。
    ''' </summary>
    ''' <param name="resultData">納付書結果情報</param>
    ''' <param name="dac">個別Dac</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="con">データベースコネクション</param>
    ''' <param name="trans">トランザクション</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyNofushoResultData, _
                                     ByVal dac As INkyDac, _
                                     ByVal userContext As NkyUserContextData, _
                                     ByVal con As System.Data.SqlClient.SqlConnection, _
                                     ByVal trans As System.Data.SqlClient.SqlTransaction)

        Dim ds As DataSet
        ds = resultData.FindDataset(dac.TypeDataSetId)
        ' A missing sub-dataset skips both steps, so the stored rows for that Dac stay as they
        ' are. When present, the delete runs first so the insert replaces the stored rows instead
        ' of adding to them; an empty table therefore clears them.
        If ds IsNot Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

End Class

''' <summary>
''' 年調連動設定資料出力大管理項目データアクセスクラス
''' </summary>
Public Class NkyNenchoRendoSettingResultDac
    Inherits Framework.DataAccess.DacBase

#Region "指定されたキーで対象データを検索する関数"
    ''' <summary>
    ''' 指定されたキーで対象データを検索する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <returns>データセット</returns>
    Public Function SelectData(ByVal userContext As Framework.Data.UserContextData) As Nky.Data.NkyNenchoRendoSettingResultData

        ' SelectData fills one result container by running the same per-DAC select helper for two
        ' DACs. The two calls can run in either order because each fills a different property. Any
        ' failure, including a missing user context or Komonsaki, is rethrown as a
        ' Pap05DBException wrapping the original exception.
        Try
            Dim resultData As New Nky.Data.NkyNenchoRendoSettingResultData
            SelectDataEach(resultData, New CmmKomonsakiRendoInfoDac, userContext)
            SelectDataEach(resultData, New NkyBasicInfoDac, userContext)
            Return resultData

        Catch ex As Exception
            Throw New Framework.Library.Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function
#End Region

#Region "SELECTを実行する"
    ''' <summary>SELECTを実行する</summary>
    ''' <param name="resultData">結果データ</param>
    ''' <param name="dac">Dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    Private Overloads Sub SelectDataEach(ByVal resultData As Nky.Data.NkyNenchoRendoSettingResultData, _
                                         ByVal dac As INkyDac, _
                                         ByVal userContext As Framework.Data.UserContextData)

        ' Each DAC is queried with the same office ID, internal ID and subsystem version from the
        ' user context, so both parts of the result describe the same client.
        Dim dataSet As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                  Nothing, Nothing, userContext.SubSystemVersion)
        ' The DAC's TypeDataSetId is compared with the short type name of each typed DataSet to
        ' pick the property that receives the data. If a DAC's id matches neither name, the DAC is
        ' still queried but its result is dropped. The DirectCast throws if the returned DataSet
        ' is not the matching typed class.
        Select Case dac.TypeDataSetId
            Case GetType(Nky.Data.CmmKomonsakiRendoInfoData).Name
                resultData.CmmKomonsakiRendoInfo = DirectCast(dataSet, Nky.Data.CmmKomonsakiRendoInfoData)
            Case GetType(Nky.Data.NkyBasicInfoData).Name
                resultData.NkyBasicInfo = DirectCast(dataSet, Nky.Data.NkyBasicInfoData)
        End Select

    End Sub
#End Region

#Region "データの削除及び挿入を行う関数"
    ''' <summary>
    ''' データの削除及び挿入を行う
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">結果データ</param>
    Public Sub DeleteInsertData(ByVal userContext As Framework.Data.UserContextData, _
                                ByVal resultData As Nky.Data.NkyNenchoRendoSettingResultData)

        ' Both writes share one connection and one transaction, so they are committed together. On
        ' any exception they are rolled back and the error is rethrown as Pap05DBException. The
        ' inner Finally closes the connection and the outer Finally disposes it, and the outer one
        ' also runs when Open itself fails.
        Dim con As System.Data.SqlClient.SqlConnection = Framework.DataAccess.Connection.Create("Pap05DB")
        Try
            con.Open()
            Dim trans As System.Data.SqlClient.SqlTransaction
            Try
                trans = con.BeginTransaction()

                Dim cmmdac As Nky.DataAccess.CmmKomonsakiRendoInfoDac
                cmmdac = New Nky.DataAccess.CmmKomonsakiRendoInfoDac()

                ' The client-link data is not replaced here. Only its auto-link flag is updated,
                ' and then the basic info is replaced through DeleteInsertDataEach inside the same
                ' transaction.
                cmmdac.UpdateNkyNenchoAutoRendoKbn(resultData.CmmKomonsakiRendoInfo, _
                                                  con, trans, userContext.SubSystemVersion, userContext.User.UserID)
                DeleteInsertDataEach(resultData, New NkyBasicInfoDac, userContext, con, trans)

                trans.Commit()

            Catch ex As Exception
                If Not trans Is Nothing Then
                    trans.Rollback()
                End If
                Throw New Framework.Library.Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                con.Close()
            End Try
        Finally
            If Not con Is Nothing Then
                con.Dispose()
            End If
        End Try

    End Sub
#End Region

#Region "データの削除及び挿入を行う関数" '2011/09/28 印刷処理変更対応
    ''' <summary>
    ''' データの削除及び挿入を行う
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="resultData">結果データ</param>
    Public Sub DeleteInsertData2(ByVal userContext As Framework.Data.UserContextData, _
                                ByVal resultData As Nky.Data.NkyNenchoRendoSettingResultData)

        ' This follows the same transaction pattern as DeleteInsertData. Here, though, the
        ' client-link data itself is replaced by delete and insert, and the basic info is left
        ' untouched.
        Dim con As System.Data.SqlClient.SqlConnection = Framework.DataAccess.Connection.Create("Pap05DB")
        Try
            con.Open()
            Dim trans As System.Data.SqlClient.SqlTransaction
            Try
                trans = con.BeginTransaction()

                DeleteInsertDataEach(resultData, New CmmKomonsakiRendoInfoDac, userContext, con, trans)
                trans.Commit()

            Catch ex As Exception
                If Not trans Is Nothing Then
                    trans.Rollback()
                End If
                Throw New Framework.Library.Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
            Finally
                con.Close()
            End Try
        Finally
            If Not con Is Nothing Then
                con.Dispose()
            End If
        End Try

    End Sub
#End Region '2011/09/28 印刷処理変更対応

#Region "データの削除及び挿入を行う"
    ''' <summary>データの削除及び挿入を行う</summary>
    ''' <param name="resultData">結果データ</param>
    ''' <param name="dac">Dacインスタンス</param>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="con">SqlConnectionクラス</param>
    ''' <param name="trans">SqlTransactionクラス</param>
    Private Overloads Sub DeleteInsertDataEach(ByVal resultData As Nky.Data.NkyNenchoRendoSettingResultData, _
                                               ByVal dac As INkyDac, _
                                               ByVal userContext As Framework.Data.UserContextData, _
                                               ByVal con As System.Data.SqlClient.SqlConnection, _
                                               ByVal trans As System.Data.SqlClient.SqlTransaction)

        ' The DataSet to write is found in the result container by the DAC's TypeDataSetId. If the
        ' container has no such DataSet, nothing is deleted and the existing rows stay. If it has
        ' one, the existing rows for the office and internal ID are deleted first and its contents
        ' are inserted, so the write fully replaces them.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If Not ds Is Nothing Then
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, _
                           userContext.SubSystemVersion)
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub
#End Region

End Class

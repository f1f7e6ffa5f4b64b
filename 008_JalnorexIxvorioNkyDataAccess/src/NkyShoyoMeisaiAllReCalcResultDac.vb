' Combines per-table data access classes for the bonus detail bulk recalculation screen. It reads
' the four detail tables for a round and a KanriID list, writes them back together with employee
' data, deletes them, replaces the office's four calculation tables, and runs the recalculation.
' SelectData runs without a caller connection. SelectCalcData and every write method run on the
' caller's connection and transaction and neither commit nor roll back. Each public method wraps
' any exception in Pap05DBException, with the original as the inner exception.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 賞与支給明細一括再計算（処理画面）機能で使用するデータアクセスクラス
''' </summary>
<ClassVersion("1.4.0")> _
Public Class NkyShoyoMeisaiAllReCalcResultDac
    Inherits DacBase

#Region " 0.Select処理 "
    ''' <summary>
    ''' データ取得
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="kai">回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <returns>データセット</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal kai As Integer, ByVal kanriID As String) As DataSet

        Try
            Dim dac As New NkyShoyoMeisaiAllReCalcDac()
            Dim ds As New DataSet

            ' Each result table is copied because a DataTable can belong to only one DataSet. The
            ' combined set holds, in order, detail, Shikyu, Kojo and Sonota at indexes 0 to 3.
            ' These calls pass no connection, so dataVersion keeps its default of 0.
            ds.Tables.Add(dac.SelectInfoShoyoMeisai(userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID).Tables(0).Copy)

            ds.Tables.Add(dac.SelectInfoShoyoMeisaiShikyu(userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID).Tables(0).Copy)

            ds.Tables.Add(dac.SelectInfoShoyoMeisaiKojo(userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID).Tables(0).Copy)

            ds.Tables.Add(dac.SelectInfoShoyoMeisaiSonota(userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID).Tables(0).Copy)

            'データテーブルのみのデータセットを返す
            Return ds

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function


#End Region

#Region " 1.UPDATE処理 "
    ''' <summary>
    ''' UPDATE処理（明細、支給項目Dac呼び出し）
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="updateDs">更新用データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    Public Sub UpdateData(ByVal userContext As NkyUserContextData, ByVal updateDs As DataSet, _
                               ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Try
            '明細
            Dim shoyoMeisaiDac As New NkyShoyoMeisaiDac()
            ' All six writes run in order in the same transaction. If any step throws, the
            ' remaining steps are skipped and the wrapped exception leaves rollback to the caller.
            shoyoMeisaiDac.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
            '支給項目
            Dim shoyoCalcShikyuDac As New NkyShoyoMeisaiShikyuDac()
            shoyoCalcShikyuDac.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
            '控除項目
            Dim shoyoCalcKojoDac As New NkyShoyoMeisaiKojoDac()
            shoyoCalcKojoDac.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
            'その他項目
            Dim shoyoCalcSonotaDac As New NkyShoyoMeisaiSonotaDac()
            shoyoCalcSonotaDac.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)


            Dim shainShoyoShikyubiDac As New NkyShainShoyoShikyubiDac()
            ' The employee pay date and employee info tables are updated from the same updateDs
            ' after the four detail tables have been inserted.
            shainShoyoShikyubiDac.UpdateInfo(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim shainInfoDac As New NkyShainInfoDac()
            shainInfoDac.UpdateInfo(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)


        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub


#End Region

#Region " 2.DELETE処理 "
    ''' <summary>
    ''' データ削除
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="kai">回</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    Public Sub DeleteData(ByVal userContext As NkyUserContextData, ByVal kai As Integer, ByVal kanriID As String, _
                               ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Try

            Dim dac As New NkyShoyoMeisaiAllReCalcDac()
            ' Every call rebuilds its own parameters for the same Kai and KanriID list, so the
            ' four tables lose exactly the same set of Tsuki 0 rows within the one transaction.
            dac.DeleteShoyoMeisaiInfo("T_NkyShoyoMeisai", userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID, _
                                      con, trans, userContext.SubSystemVersion)

            dac.DeleteShoyoMeisaiInfo("T_NkyShoyoMeisaiShikyu", userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID, _
                                      con, trans, userContext.SubSystemVersion)
            dac.DeleteShoyoMeisaiInfo("T_NkyShoyoMeisaiKojo", userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID, _
                                      con, trans, userContext.SubSystemVersion)

            dac.DeleteShoyoMeisaiInfo("T_NkyShoyoMeisaiSonota", userContext.JimushoID, userContext.Komonsaki.NaibuID, kai, kanriID, _
                                      con, trans, userContext.SubSystemVersion)

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub


#End Region

    ''' <summary>
    ''' 賞与計算情報を取得します（DB反映データ取得）。
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <returns>データセット</returns>
    Public Function SelectCalcData(ByVal userContext As NkyUserContextData, _
                                   ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) As DataSet

        Try
            Dim ds As New DataSet

            Dim shoyoCalcDac As New NkyShoyoCalcDac
            ' SelectInfo receives only the office keys, so each table holds that office's complete
            ' calculation data. Reading through the caller's transaction means rows it has already
            ' written are included.
            ds.Tables.Add(shoyoCalcDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, _
                                                              userContext.SubSystemVersion).Tables(0).Copy)

            Dim shoyoCalcShikyuDac As New NkyShoyoCalcShikyuDac
            ds.Tables.Add(shoyoCalcShikyuDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, _
                                                              userContext.SubSystemVersion).Tables(0).Copy)

            Dim shoyoCalcKojoDac As New NkyShoyoCalcKojoDac
            ds.Tables.Add(shoyoCalcKojoDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, _
                                                              userContext.SubSystemVersion).Tables(0).Copy)

            Dim shoyoCalcSonotaDac As New NkyShoyoCalcSonotaDac
            ds.Tables.Add(shoyoCalcSonotaDac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, _
                                                              userContext.SubSystemVersion).Tables(0).Copy)

            'データテーブルのみのデータセットを返す
            Return ds

        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' 賞与計算関連情報を登録します（DeleteInsert）。
    ''' </summary>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="insertDs">登録対象データ</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    Public Sub DeleteInsertCalcData(ByVal userContext As NkyUserContextData, ByVal insertDs As DataSet, _
                                  ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Try
            'DB計算関連テーブル
            DeleteInsertCalcDataEach(insertDs, New NkyShoyoCalcDac(), userContext, con, trans)
            DeleteInsertCalcDataEach(insertDs, New NkyShoyoCalcShikyuDac(), userContext, con, trans)
            DeleteInsertCalcDataEach(insertDs, New NkyShoyoCalcKojoDac(), userContext, con, trans)
            DeleteInsertCalcDataEach(insertDs, New NkyShoyoCalcSonotaDac(), userContext, con, trans)
        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub

    ''' <summary>
    ''' 賞与計算関連情報を登録します（DeleteInsert）。
    ''' </summary>
    ''' <param name="insertDs">登録対象データ</param>
    ''' <param name="dac">賞与計算系Dac共通IF宣言</param>
    ''' <param name="userContext">ログイン情報</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    Private Sub DeleteInsertCalcDataEach(ByVal insertDs As DataSet, ByVal dac As INkyDac, _
                                         ByVal userContext As NkyUserContextData, ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' DeleteInfo is called with only the office keys before InsertInfo, so old rows in that
        ' scope are removed before the rows from insertDs are added.
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)

        dac.InsertInfo(insertDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

    End Sub


    ''' <summary>
    ''' 賞与支給明細一括再計算処理を実行します。
    ''' </summary>
    ''' <param name="usercontext">ログイン情報</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    Public Sub StoredMesaiReCalc(ByVal usercontext As NkyUserContextData, _
                             ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        Try
            '賞与支給明細一括再計算ストアド実行
            Dim dac As New NkyShoyoCalcMeisaiInputDac
            ' The start of the fiscal year is passed as an eight-character yyyyMMdd string, and
            ' the run uses the caller's transaction, so its changes stay pending with the earlier
            ' writes.
            dac.UpdateData(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, _
                            con, trans, usercontext.SubSystemVersion, usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID)


        Catch ex As Exception
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Sub

End Class

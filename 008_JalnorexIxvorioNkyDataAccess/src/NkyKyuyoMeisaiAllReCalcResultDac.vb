' Reads and rewrites the KyuyoMeisai rows of one month for the employees picked by a kanriID list,
' as the result side of a bulk recalculation. SelectData runs six queries on
' NkyKyuyoMeisaiAllReCalcDac and gathers their first tables into one DataSet. UpdateData inserts
' rows from a single dataset into six tables and then updates three shain tables, while DeleteData
' clears the same six tables by month and kanriID. The two write methods pass the caller's
' connection and transaction to every DAC call they make. All three methods rethrow any failure as
' Pap05DBException, keeping the original as the inner exception.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase

''' <summary>社員毎給与明細一括再計算結果用データアクセスクラス</summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.4.1")>
Public Class NkyKyuyoMeisaiAllReCalcResultDac
    Inherits DacBase

    ''' <summary>社員情報一覧取得処理</summary>
    ''' <param name="userContext">ユーザコンテキスト</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Function SelectData(ByVal userContext As Nky.Data.NkyUserContextData _
                             , ByVal tsuki As Integer, ByVal kanriID As String _
                             ) As DataSet

        Try

            Dim dac = New NkyKyuyoMeisaiAllReCalcDac
            Dim ds As New DataSet()

            ' Each query filters by the context's JimushoID and Komonsaki.NaibuID plus tsuki and
            ' kanriID. Tables(0) is copied because a DataTable that already belongs to one DataSet
            ' cannot be added to another; Add would throw. The order of these six Add calls fixes
            ' the table positions 0 to 5 (KyuyoMeisai, Kintai, Tanka, Shikyu, Kojo, Sonota), so
            ' reordering them moves tables for any caller that reads by index.
            ds.Tables.Add(dac.SelectInfoKyuyoMeisai(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)
            ds.Tables.Add(dac.SelectInfoKyuyoMeisaiKintai(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)
            ds.Tables.Add(dac.SelectInfoKyuyoMeisaiTanka(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)
            ds.Tables.Add(dac.SelectInfoKyuyoMeisaiShikyu(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)
            ds.Tables.Add(dac.SelectInfoKyuyoMeisaiKojo(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)
            ds.Tables.Add(dac.SelectInfoKyuyoMeisaiSonota(userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, Nothing, Nothing, 0).Tables(0).Copy)

            Return ds
        Catch ex As Exception
            ' Any exception from the six queries or from building the set is wrapped with a fixed
            ' message, so callers see a single exception type with the cause kept inside.
            Throw New Framework.Library.Pap05DBException(
                "データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function

    '''<summary>更新</summary>
    '''<param name="userContext">ユーザコンテキスト</param>
    '''<param name="updateDs">更新データセット</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Sub UpdateData(ByVal userContext As Nky.Data.NkyUserContextData, ByVal updateDs As DataSet _
                          , ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        Try

            ' The six InsertInfo2 calls share updateDs and run before the three updates. The
            ' NkyKyuyoMeisaiDac version stamps LastUpdateUserID and LastUpdateTime on every row of
            ' its table in updateDs before inserting. As a result, updateDs is changed as a side
            ' effect, and it must already hold that table.
            Dim dac = New NkyKyuyoMeisaiDac()
            dac.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacKintai = New NkyKyuyoMeisaiKintaiDac
            dacKintai.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacTanka = New NkyKyuyoMeisaiTankaDac
            dacTanka.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacShikyu = New NkyKyuyoMeisaiShikyuDac
            dacShikyu.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacKojo = New NkyKyuyoMeisaiKojoDac
            dacKojo.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacSonota = New NkyKyuyoMeisaiSonotaDac
            dacSonota.InsertInfo2(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            ' From here the calls switch from InsertInfo2 to UpdateInfo, writing the shain, tsukin
            ' teiki and shikyubi data from the same updateDs after all six inserts have run.
            Dim dacShain = New NkyShainInfoDac
            dacShain.UpdateInfo(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacTeiki = New NkyShainTsukinTeikiDac
            dacTeiki.UpdateInfo(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

            Dim dacShikyubi = New NkyShainKyuyoShikyubiDac
            dacShikyubi.UpdateInfo(updateDs, con, trans, userContext.SubSystemVersion, userContext.User.UserID)

        Catch ex As Exception
            Throw New Framework.Library.Pap05DBException(
                "データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Sub

    '''<summary>削除</summary>
    '''<param name="userContext">ユーザコンテキスト</param>
    '''<param name="tsuki">月</param>
    '''<param name="kanriID">管理ID</param>
    '''<remarks>このメソッドでデータベースにアクセスする</remarks>
    Public Sub DeleteData(ByVal userContext As Nky.Data.NkyUserContextData _
                             , ByVal tsuki As Integer, ByVal kanriID As String _
                             , ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)
        Try
            Dim dac = New NkyKyuyoMeisaiAllReCalcDac

            ' The six table names mirror the six tables read in SelectData and written by the
            ' InsertInfo2 calls. Each table is cleared by JimushoID, Komonsaki.NaibuID, tsuki and
            ' kanriID, so a table added to one of the three methods has to be added to the other
            ' two as well.
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisai", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisaiKintai", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisaiTanka", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisaiShikyu", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisaiKojo", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
            dac.DeleteKyuyoMeisaiInfo("T_NkyKyuyoMeisaiSonota", userContext.JimushoID, userContext.Komonsaki.NaibuID, tsuki, kanriID, con, trans, userContext.SubSystemVersion)
        Catch ex As Exception
            Throw New Framework.Library.Pap05DBException(
                "データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Sub

End Class

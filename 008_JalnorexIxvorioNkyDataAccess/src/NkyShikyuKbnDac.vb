' Reads, deletes and inserts rows of the M_NkyShikyuKbn table identified by a JimushoID and
' NaibuID pair, working on every row of that pair with no date condition. Each public method hands
' its SQL and parameters to an inherited DacBase helper (ExecSelect, ExecDelete or ExecInsert). It
' uses the overload that takes a connection and transaction only when con is supplied. SelectInfo
' passes the address of GeDBTableInfo so that ExecSelect receives an empty typed NkyShikyuKbnData.
' InsertInfo stamps the update user and time into the caller's rows and then gives the whole
' dataset to the base ExecInsert instead of building its own INSERT.
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 年金支給区分マスタ用データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("11.0.0")> _
Public Class NkyShikyuKbnDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyDac

    ''' <summary>
    ''' データセット定義ID取得
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセットの環状ID</returns>
    ''' <remarks></remarks>
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed dataset class that GeDBTableInfo creates; NkyShikyuKbnHistoryDac
            ' returns the same string, so both classes describe their data with one dataset type.
            Return "NkyShikyuKbnData"
        End Get
    End Property

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <param name="JimushoID">取得する事務所ID</param>
    ''' <param name="NaibuID"> 取得する内部識別ID</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>取得したデータ</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
        ' No period condition is applied, so every row for the key pair comes back whatever its
        ' StartYmd and EndYmd; a pair with three period rows yields three rows, where
        ' NkyShikyuKbnHistoryDac.SelectInfo returns only those covering its business date.
        Dim Param As New ParameterCollection


        'SQL生成
        Dim Sql As New StringBuilder
        Sql.Append("SELECT JimushoID ")
        Sql.Append("      ,NaibuID ")
        Sql.Append("      ,ShikyuKbnID ")
        Sql.Append("      ,StartYmd ")
        Sql.Append("      ,EndYmd ")
        Sql.Append("      ,ShikyuKbnName ")
        Sql.Append("      ,RowVersion ")
        Sql.Append("      ,LastUpdateUserID ")
        Sql.Append("      ,LastUpdateTime ")
        Sql.Append("  FROM M_NkyShikyuKbn ")
        Sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        Dim sqlSelect As String = Sql.ToString

        'パラメータセット
        Param.Add("@JimushoID", JimushoID)
        Param.Add("@NaibuID", NaibuID)
        ' The transaction reaches the database only together with a connection; when con is
        ' Nothing, a trans argument is not used.
        If IsNothing(con) Then
            Return ExecSelect(sqlSelect, Param, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlSelect, Param, AddressOf GeDBTableInfo, DataVersion)
        End If


    End Function

    ''' <summary>
    ''' 空のデータセットを返します
    ''' </summary>
    ''' <returns>dataSet情報</returns>
    ''' <remarks></remarks>
    Private Function GeDBTableInfo() As DataSet
        'データセット実体生成
        Dim ds As New NkyShikyuKbnData
        ' CaseSensitive makes string comparisons inside the dataset, such as Select filters,
        ' sorting and unique constraints, distinguish upper and lower case.
        ds.CaseSensitive = True
        Return ds

    End Function


    ''' <summary>
    ''' 情報削除
    ''' </summary>
    ''' <param name="JimushoID">削除する事務所ID</param>
    ''' <param name="NaibuID"> 削除するシーケンスID</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                                 Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, _
                                 Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim Param As New ParameterCollection
        'SQL生成
        Dim Sql As String = ""
        Sql &= "DELETE FROM M_NkyShikyuKbn "
        ' Removes every period row of the key pair at once, unlike the history class, which
        ' removes only rows whose period covers a given date.
        Sql &= "      WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "
        'パラメータセット
        Param.Add("@JimushoID")
        Param.Add("@NaibuID")
        Dim Delcount As Integer = 0
        Param("@JimushoID").Value = JimushoID
        Param("@NaibuID").Value = NaibuID
        If IsNothing(con) Then
            '排他確認済の更新処理
            Delcount += ExecDelete(Sql, Param, DataVersion)
        Else
            '排他確認済の更新処理
            Delcount += ExecDelete(con, trans, Sql, Param, DataVersion)
        End If
        Return Delcount

    End Function


    ''' <summary>
    ''' 情報追加
    ''' </summary>
    ''' <param name="ds">追加するデータ</param>
    ''' <param name="con">コネクション(省略可)</param>
    ''' <param name="trans">トランザクション(省略可)</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userId">更新者の情報</param>
    ''' <returns>登録件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo
        ' The caller's rows are changed in place before insertion; a dataset without an
        ' M_NkyShikyuKbn table makes Tables return Nothing so reading Rows throws, and an empty
        ' table skips the loop.
        For Each dr As DataRow In ds.Tables("M_NkyShikyuKbn").Rows
            dr("LastUpdateUserID") = userId '対象者ID
            ' The time comes from the application machine's clock, whereas the other insert
            ' methods shown let the database set LastUpdateTime through GETDATE().
            dr("LastUpdateTime") = Date.Now '操作日付を設定
        Next

        ' The whole dataset and table name go to the base ExecInsert, and its Integer result is
        ' returned as the insert count.
        If IsNothing(con) Then
            Return MyBase.ExecInsert(ds, "M_NkyShikyuKbn", "M_NkyShikyuKbn", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShikyuKbn", "M_NkyShikyuKbn", con, trans, dataVersion)
        End If
    End Function
End Class

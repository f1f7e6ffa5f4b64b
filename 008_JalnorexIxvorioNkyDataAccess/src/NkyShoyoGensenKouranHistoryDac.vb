' Works on the same M_NkyShoyoGensenKouran table as NkyShoyoGensenKouranDac, but as an
' INkyHistoryDac: reads and deletes are limited to rows whose StartYmd to EndYmd period contains a
' given date string. The select fills the same typed NkyShoyoGensenKouranData under the same
' dataset ID, so either class can feed a caller that looks the dataset up by that ID. Inserts go
' through the base class's DataSet-based ExecInsert, after the update user and time are written
' onto the caller's rows.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace

''' -----------------------------------------------------------------------------
''' <summary>
''' 賞与源泉控除率履歴Dacクラス
''' </summary>
''' <remarks>
''' </remarks>
''' <history>
''' 	2018/12/20	新規
''' </history>
''' -----------------------------------------------------------------------------
<ClassVersionAttribute("11.0.0")> _
Public Class NkyShoyoGensenKouranHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データセットID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyShoyoGensenKouranData"
        End Get
    End Property

#Region "賞与源泉控除率履歴取得"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率履歴情報を取得する為に必要なSQL文を実行しその結果を返す
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>DataSet結果</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2018/12/20	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet Implements INkyHistoryDac.SelectInfo

        ' Parameters are bound by name, and the SQL uses both @JimushoID and @StartYmd, so both
        ' must be added before execution.
        Dim prmc As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  JimushoID ")
        sql.Append("      , GyoID ")
        sql.Append("      , StartYmd ")
        sql.Append("      , EndYmd ")
        sql.Append("      ,GensenZeiRitsu ")
        sql.Append("      ,ShahoKojoFuyo0 ")
        sql.Append("      ,ShahoKojoFuyo1 ")
        sql.Append("      ,ShahoKojoFuyo2 ")
        sql.Append("      ,ShahoKojoFuyo3 ")
        sql.Append("      ,ShahoKojoFuyo4 ")
        sql.Append("      ,ShahoKojoFuyo5 ")
        sql.Append("      ,ShahoKojoFuyo6 ")
        sql.Append("      ,ShahoKojoFuyo7 ")
        sql.Append("      , RowVersion ")
        sql.Append("      , LastUpdateUserID ")
        sql.Append("      , LastUpdateTime ")
        sql.Append("  FROM  M_NkyShoyoGensenKouran ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        ' The argument StartYmd is the date to look up, while StartYmd and EndYmd on the right are
        ' the row's own period columns. The date matches when it lies inside the period, with both
        ' ends inclusive, and every GyoID row of a matching period is returned.
        sql.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("  ORDER BY GyoID ")

        Dim sqlState As String
        sqlState = sql.ToString

        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@StartYmd", StartYmd)

        ' A null con selects the ExecSelect overload without a connection; otherwise the caller's
        ' con and trans are passed on.
        If con Is Nothing Then
            Return ExecSelect(sqlState, prmc, New DacBase.GetDataSet(AddressOf GetNkyShoyoGensenKouran), DataVersion)
        Else
            Return ExecSelect(con, trans, sqlState, prmc, New DacBase.GetDataSet(AddressOf GetNkyShoyoGensenKouran), DataVersion)
        End If


    End Function

#End Region

#Region "賞与源泉控除率新規追加"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     賞与源泉控除率情報を新規に追加する（履歴）
    ''' </summary>
    ''' <param name="ds">賞与源泉控除率データセット</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userId">ユーザーID</param>
    ''' <returns>追加件数</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2018/12/20	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        '呼び出し元で設定してるものは入れとく
        For Each shoyoGensenKouranRow As DataRow In ds.Tables("M_NkyShoyoGensenKouran").Rows
            ' These assignments change the caller's DataSet, so after the call its rows hold this
            ' user ID and the time from the application machine's clock. This differs from
            ' NkyShoyoGensenKouranDac, which takes the time from GETDATE() on the database server.
            shoyoGensenKouranRow("LastUpdateUserID") = userId
            shoyoGensenKouranRow("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' No statement is built here. The base ExecInsert receives the whole DataSet and the
            ' table name, and its return value is returned as the count.
            Return MyBase.ExecInsert(ds, "M_NkyShoyoGensenKouran", "M_NkyShoyoGensenKouran", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShoyoGensenKouran", "M_NkyShoyoGensenKouran", con, trans, dataVersion)
        End If

    End Function

#End Region

#Region "賞与源泉控除率削除"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     賞与源泉控除率情報から指定の事務所のものを削除する（履歴）
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns>処理件数</returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2018/12/20	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim prmc As New DacBase.ParameterCollection
        Dim sql As String = ""

        sql = sql & "DELETE FROM M_NkyShoyoGensenKouran "
        sql = sql & "WHERE JimushoID = @JimushoID "
        ' Only the office's rows whose period contains the given date are deleted; its other
        ' periods stay in place.
        sql = sql & "AND @StartYmd BETWEEN StartYmd AND EndYmd "

        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            Return ExecDelete(sql, prmc, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prmc, DataVersion)
        End If


    End Function

#End Region

#Region "賞与源泉控除率履歴からデータテーブル取得"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与源泉控除率のデータセットを取得する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2018/12/20	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyShoyoGensenKouran() As System.Data.DataSet

        ' Same factory as in NkyShoyoGensenKouranDac: a new, empty typed dataset with
        ' case-sensitive string comparison, for ExecSelect to fill.
        Dim ds As New NkyShoyoGensenKouranData
        ds.CaseSensitive = True

        Return ds

    End Function

#End Region

End Class

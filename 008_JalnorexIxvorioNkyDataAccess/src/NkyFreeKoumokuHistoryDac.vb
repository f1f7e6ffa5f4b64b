' Handles the dated rows of M_NkyFreeKoumoku for one client through INkyHistoryDac. DeleteInfo and
' SelectInfo act only on rows whose StartYmd to EndYmd span contains a given StartYmd, and
' InsertInfo writes each row of a dataset with its own INSERT statement. When con is Nothing, each
' method calls the DacBase helper without a connection; otherwise it passes the caller's
' connection and transaction. SelectInfo passes GetNkyFreeKoumoku as a delegate so that the helper
' works on an empty typed NkyFreeKoumokuData.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient
Imports System.Text

''' <summary>
''' 自由項目履歴Dacクラス
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyFreeKoumokuHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuを削除する(履歴テーブル)
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">SQL Server への接続</param>
    ''' <param name="trans">SQL トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>更新件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, _
        Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) As Integer _
        Implements INkyHistoryDac.DeleteInfo

        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyFreeKoumoku "
        sql += "WHERE JimushoID = @JimushoID "
        sql += "AND NaibuID = @NaibuID "
        ' BETWEEN is inclusive at both ends, so a row spanning A to B is deleted when A ≤
        ' @StartYmd ≤ B, and a value equal to EndYmd still matches. If spans overlap, several rows
        ' can match, and all of them are removed.
        sql += "AND @StartYmd BETWEEN StartYmd AND EndYmd "
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            Return ExecDelete(sql, prm, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prm, DataVersion)
        End If

    End Function

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">開始年月日</param>
    ''' <param name="con">SQL Server への接続</param>
    ''' <param name="trans">SQL トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>データセット</returns>
    Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
        ByVal StartYmd As String, Optional ByVal con As SqlConnection = Nothing, _
        Optional ByVal trans As SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0) _
        As DataSet Implements INkyHistoryDac.SelectInfo

        '-- パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID, NaibuID, FreeMidashiID, FreeKoumokuID, StartYmd, EndYmd, FreeKoumokuCode, FreeKoumokuName, RowVersion, LastUpdateUserID, LastUpdateTime ")
        sql.Append("FROM  M_NkyFreeKoumoku ")
        sql.Append("WHERE (JimushoID = @JimushoID) ")
        sql.Append("AND (NaibuID = @NaibuID) ")
        ' This is the same inclusive span test as DeleteInfo, so a select followed by a delete
        ' with the same StartYmd addresses the same rows.
        sql.Append("AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        Dim sqlstr As String = sql.ToString
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' GetNkyFreeKoumoku is handed over as a delegate and supplies the typed dataset that
            ' receives the result.
            Return Me.ExecSelect(sqlstr, prm, AddressOf Me.GetNkyFreeKoumoku, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlstr, prm, AddressOf Me.GetNkyFreeKoumoku, DataVersion)
        End If

    End Function

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuを登録する(履歴テーブル)
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">SQL Server への接続</param>
    ''' <param name="trans">SQL トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">SQLを実行する利用者のユーザ-ID</param>
    ''' <returns>登録件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
        Optional ByVal con As SqlConnection = Nothing, _
        Optional ByVal trans As SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0, _
        Optional ByVal UserID As String = "") As Integer _
        Implements INkyHistoryDac.InsertInfo

        '-- パラメータ設定
        Dim prm As New ParameterCollection

        '-- Sql
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyFreeKoumoku ")
        sql.Append("   (JimushoID, NaibuID, FreeMidashiID, FreeKoumokuID, ")
        sql.Append("StartYmd, EndYmd, FreeKoumokuCode, FreeKoumokuName, LastUpdateUserID, LastUpdateTime) ")
        sql.Append("VALUES    (@JimushoID,  @NaibuID, @FreeMidashiID, @FreeKoumokuID, ")
        ' LastUpdateTime is taken from GETDATE() on the server, and RowVersion is not in the
        ' column list, so no row values are sent for those two columns.
        sql.Append("@StartYmd,  @EndYmd,  @FreeKoumokuCode, @FreeKoumokuName, @LastUpdateUserID, GETDATE()) ")

        Dim sqlstr As String = sql.ToString

        ' One parameter set is declared once and reused. Each loop pass overwrites all nine values
        ' before executing, so no value from a previous row is carried into the next insert.
        prm.Add("@JimushoID")
        prm.Add("@NaibuID")
        prm.Add("@FreeMidashiID")
        prm.Add("@FreeKoumokuID")
        prm.Add("@StartYmd")
        prm.Add("@EndYmd")
        prm.Add("@FreeKoumokuCode")
        prm.Add("@FreeKoumokuName")
        prm.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        ' The dataset must contain a table named M_NkyFreeKoumoku. An empty table runs no insert
        ' and returns 0.
        For Each row As DataRow In ds.Tables("M_NkyFreeKoumoku").Rows

            prm.Items("@JimushoID").Value = row("JimushoID")
            prm.Items("@NaibuID").Value = row("NaibuID")
            prm.Items("@FreeMidashiID").Value = row("FreeMidashiID")
            prm.Items("@FreeKoumokuID").Value = row("FreeKoumokuID")
            prm.Items("@StartYmd").Value = row("StartYmd")
            prm.Items("@EndYmd").Value = row("EndYmd")
            prm.Items("@FreeKoumokuCode").Value = row("FreeKoumokuCode")
            prm.Items("@FreeKoumokuName").Value = row("FreeKoumokuName")
            ' UserID comes from the argument and not from the row, so every inserted row records
            ' the same updater.
            prm.Items("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                cnt += Me.ExecInsert(sqlstr, prm, DataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sqlstr, prm, DataVersion)
            End If

        Next

        ' This is the sum of the per-row insert counts; for three rows that each insert one
        ' record, the result is 3.
        Return cnt

    End Function

    ''' <summary>
    '''個別顧問先のM_NkyFreeKoumokuを処理する
    ''' </summary>
    ''' <returns>取得データセット</returns>
    Private Function GetNkyFreeKoumoku() As DataSet

        Dim ds As New NkyFreeKoumokuData
        ' This affects only comparisons made inside the returned dataset, such as filters and
        ' unique keys, not the SQL sent to the server.
        ds.CaseSensitive = True 'データベースは大文字小文字を区別する
        Return ds

    End Function

    ''' <summary>
    ''' INkyHistoryDac用テーブル情報取得
    ''' </summary>
    ''' <returns>取得テーブル情報</returns>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' This is the same identifier as the non-history Dac, because both read into
            ' NkyFreeKoumokuData.
            Return "NkyFreeKoumokuData"
        End Get
    End Property

End Class

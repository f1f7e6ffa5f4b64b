' Reads, inserts and physically deletes M_NkyShichoson rows for one office ID and internal ID.
' Reads and deletes are limited to rows whose StartYmd to EndYmd period covers a given business
' date string. Rows come back in an NkyShichosonData DataSet made by GetNkyShichoson.
' NkyShichosonInfoEntryResultDac uses this class through INkyHistoryDac, calling DeleteInfo and
' then InsertInfo on one transaction to replace the rows valid on that date. InsertInfo sends one
' parameterized INSERT per row, while BulkInsertInfo hands the whole table to the DataSet-based
' ExecInsert.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 市町村マスタデータアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyShichosonHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Same id as NkyShichosonDac, so FindDataset in the entry-result DAC resolves this class to
    ''' the NkyShichosonData DataSet.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyShichosonData"
        End Get
    End Property


    ''' <summary>
    ''' 市町村マスタを1件取得します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
        Dim prm As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT  JimushoID ")
        sql.Append(" , NaibuID ")
        sql.Append(" , ShichosonID ")
        sql.Append(" , StartYmd ")
        sql.Append(" , EndYmd ")
        sql.Append(" , ShichosonCode ")
        sql.Append(" , ShichosonName ")
        sql.Append(" , ShichosonNameFurigana ")
        sql.Append(" , KozaCode ")
        sql.Append(" , ShiteiCode ")
        sql.Append(" , RowVersion ")
        sql.Append(" , LastUpdateUserID ")
        sql.Append(" , LastUpdateTime ")
        sql.Append("  FROM  M_NkyShichoson ")
        ' BETWEEN is inclusive at both ends, so a row whose StartYmd or EndYmd equals @GyomuDate
        ' is included. The entry-result DAC passes the date as an eight-digit yyyyMMdd string.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@GyomuDate", GyomuDate)
        If con Is Nothing Then
            Return MyBase.ExecSelect(strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 市町村マスタの空DataSetを作る
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetNkyShichoson() As DataSet
        ' Factory for ExecSelect. CaseSensitive True makes string comparisons inside the returned
        ' DataSet distinguish case.
        Dim ds As New NkyShichosonData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 市町村マスタに1件登録します。
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo
        ' Uses the same statement and per-row parameter reuse as NkyShichosonDac.InsertInfo. The
        ' period columns come from each row, not from a business date.
        Dim prm As New ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("INSERT INTO M_NkyShichoson ")
        sql.Append("(JimushoID ")
        sql.Append(",NaibuID ")
        sql.Append(",ShichosonID ")
        sql.Append(",StartYmd ")
        sql.Append(",EndYmd ")
        sql.Append(",ShichosonCode ")
        sql.Append(",ShichosonName ")
        sql.Append(",ShichosonNameFurigana ")
        sql.Append(",KozaCode ")
        sql.Append(",ShiteiCode ")
        sql.Append(",LastUpdateUserID ")
        sql.Append(",LastUpdateTime) ")
        sql.Append("VALUES ")
        sql.Append("(@JimushoID ")
        sql.Append(",@NaibuID ")
        sql.Append(",@ShichosonID ")
        sql.Append(",@StartYmd ")
        sql.Append(",@EndYmd ")
        sql.Append(",@ShichosonCode ")
        sql.Append(",@ShichosonName ")
        sql.Append(",@ShichosonNameFurigana ")
        sql.Append(",@KozaCode ")
        sql.Append(",@ShiteiCode ")
        sql.Append(",@LastUpdateUserID ")
        ' The server's GETDATE() sets LastUpdateTime, so that value never comes from the DataSet.
        sql.Append(",GETDATE()) ")
        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID")
        prm.Add("@NaibuID")
        prm.Add("@ShichosonID")
        prm.Add("@StartYmd")
        prm.Add("@EndYmd")
        prm.Add("@ShichosonCode")
        prm.Add("@ShichosonName")
        prm.Add("@ShichosonNameFurigana")
        prm.Add("@KozaCode")
        prm.Add("@ShiteiCode")
        prm.Add("@LastUpdateUserID")
        Dim cnt As Integer = 0
        ' The table must exist in ds. The return value adds up the per-row ExecInsert results and
        ' is 0 when the table has no rows.
        For Each dr As DataRow In ds.Tables("M_NkyShichoson").Rows
            prm("@JimushoID").Value = dr("JimushoID")
            prm("@NaibuID").Value = dr("NaibuID")
            prm("@ShichosonID").Value = dr("ShichosonID")
            prm("@StartYmd").Value = dr("StartYmd")
            prm("@EndYmd").Value = dr("EndYmd")
            prm("@ShichosonCode").Value = dr("ShichosonCode")
            prm("@ShichosonName").Value = dr("ShichosonName")
            prm("@ShichosonNameFurigana").Value = dr("ShichosonNameFurigana")
            prm("@KozaCode").Value = dr("KozaCode")
            prm("@ShiteiCode").Value = dr("ShiteiCode")

            ' Every inserted row is stamped with the same caller-supplied UserID.
            prm("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                cnt += MyBase.ExecInsert(strSql, prm, DataVersion)
            Else
                cnt += MyBase.ExecInsert(con, trans, strSql, prm, DataVersion)
            End If
        Next

        Return cnt

    End Function

    ''' <summary>
    ''' 市町村マスタに複数件登録します。
    ''' </summary>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="dataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function BulkInsertInfo(ds As DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer

        '登録情報更新処理
        For Each dr As DataRow In ds.Tables("M_NkyShichoson").Rows
            ' Unlike InsertInfo, this writes the update stamp into the rows themselves, using the
            ' application machine's local time. The DataSet sent to ExecInsert therefore carries
            ' the values.
            dr("LastUpdateUserID") = userID
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShichoson", "M_NkyShichoson", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShichoson", "M_NkyShichoson", con, trans, dataVersion)
        End If

    End Function


    ''' <summary>
    ''' 市町村マスタを複数件物理削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
        Dim prm As New ParameterCollection
        Dim sql As New StringBuilder
        Dim cnt As Integer

        sql.Append("DELETE FROM M_NkyShichoson ")
        ' Only rows whose period covers the date are removed, so periods ending before it or
        ' starting after it remain. DeleteInsertDataEach relies on this to rewrite just the rows
        ' valid on the business date.
        sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@GyomuDate", GyomuDate)

        cnt = 0
        If con Is Nothing Then
            cnt += MyBase.ExecDelete(strSql, prm, DataVersion)
        Else
            cnt += MyBase.ExecDelete(con, trans, strSql, prm, DataVersion)
        End If

        Return cnt

    End Function

End Class

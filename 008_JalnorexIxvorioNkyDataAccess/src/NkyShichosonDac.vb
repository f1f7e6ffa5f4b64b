' Reads, inserts and physically deletes M_NkyShichoson rows for one office ID and internal ID,
' with no period filter. Every query lists its columns explicitly and fills an NkyShichosonData
' DataSet created by GetNkyShichoson. InsertInfo issues one parameterized INSERT per DataRow,
' while DeleteInfo clears the whole office and internal ID scope in one statement.
' SelectUnusedShichosonInfo returns a subset of the same rows with renumbered IDs. Each method
' opens a new connection when con is Nothing and otherwise uses the caller's connection and
' transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 市町村マスタデータアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyShichosonDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' Same id string as NkyShichosonHistoryDac, since both classes fill the NkyShichosonData
    ''' DataSet.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId

        Get
            Return "NkyShichosonData"
        End Get
    End Property


    ''' <summary>
    ''' 市町村マスタを1件取得します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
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
        ' There is no date condition, so every period of every municipality in scope is returned.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        If con Is Nothing Then
            Return MyBase.ExecSelect(strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 事務所ID、内部管理者ID、市町村コードから、市町村マスタを1件取得します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="ShichosonCode">市町村コード</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectShichsonCode(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal ShichosonCode As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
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
        ' Adds an exact ShichosonCode match to the scope. Nothing here limits the result to one
        ' row if the table holds several rows for that code.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (ShichosonCode = @ShichosonCode)")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@ShichosonCode", ShichosonCode)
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
        ' Passed to ExecSelect as a delegate so each query fills a fresh typed DataSet.
        ' CaseSensitive True makes string comparisons inside the DataSet distinguish case.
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
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
        ' One INSERT statement and one parameter collection serve every row. Parameters are
        ' declared once by name, and only their values are overwritten for each row.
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
        ' LastUpdateTime comes from the database server clock through GETDATE(), not from the
        ' application machine. RowVersion is not in the column list.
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
        ' The table must exist under this name in ds. Row values are copied straight into the
        ' parameters, so a DBNull in a row is sent as NULL.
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

            ' Every row gets the UserID passed by the caller, not any value stored in the row.
            prm("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                cnt += MyBase.ExecInsert(strSql, prm, DataVersion)
            Else
                cnt += MyBase.ExecInsert(con, trans, strSql, prm, DataVersion)
            End If
        Next

        ' This is the sum of the ExecInsert results over all rows. An empty table performs no
        ' insert and returns 0.
        Return cnt

    End Function

    ''' <summary>
    ''' 市町村マスタを複数件物理削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
        Dim prm As New ParameterCollection
        Dim sql As New StringBuilder
        Dim cnt As Integer

        sql.Append("DELETE FROM M_NkyShichoson ")
        ' Deletes all rows for the office and internal ID, whatever their ShichosonCode or period.
        sql.Append(" WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)

        cnt = 0
        If con Is Nothing Then
            cnt += MyBase.ExecDelete(strSql, prm, DataVersion)
        Else
            cnt += MyBase.ExecDelete(con, trans, strSql, prm, DataVersion)
        End If

        Return cnt

    End Function

    ''' <summary>
    ''' 更新すべき、削除（削除すべき？）市町村マスタを問い合わせます。
    '''                  具体的には、給与市町村コードに含まれるすべ足町村。
    '''                         市町村名が0の市町村、名前に市や区を含まない市町村
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部管理者ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectUnusedShichosonInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        ' Returns municipalities in scope that pass at least one of three tests. The row is
        ' referenced by M_NkyShainJyuminzei with the same office, internal ID and code; or its
        ' name does not match the pattern 市...区; or its name is empty or NULL.
        Dim prm As New ParameterCollection
        Dim sql As New StringBuilder

        sql.Append("SELECT a.JimushoID ")
        sql.Append(" , a.NaibuID ")
        ' ShichosonID is replaced by a sequence 1 to n in ascending ShichosonCode order, so
        ' returned IDs need not match the stored ones. With codes "012" and "005" in scope, "005"
        ' gets 1 and "012" gets 2.
        sql.Append(" , ROW_NUMBER() OVER (ORDER BY a.ShichosonCode asc) ShichosonID ")
        sql.Append(" , a.StartYmd ")
        sql.Append(" , a.EndYmd ")
        sql.Append(" , a.ShichosonCode ")
        sql.Append(" , a.ShichosonName ")
        sql.Append(" , a.ShichosonNameFurigana ")
        sql.Append(" , a.KozaCode ")
        sql.Append(" , a.ShiteiCode ")
        sql.Append(" , a.RowVersion ")
        sql.Append(" , a.LastUpdateUserID ")
        sql.Append(" , a.LastUpdateTime ")
        sql.Append("  FROM M_NkyShichoson a ")
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        sql.Append("  AND (")
        sql.Append("  EXISTS ")
        sql.Append("        (SELECT 1 FROM M_NkyShainJyuminzei b ")
        sql.Append("             WHERE a.JimushoID = b.JimushoID ")
        sql.Append("               AND a.NaibuID = b.NaibuID ")
        sql.Append("               AND a.ShichosonCode = b.ShichosonCode) ")
        ' The pattern needs 市 followed somewhere later by 区. A name with only 市, only 区, or 区
        ' before 市 therefore passes this test.
        sql.Append("  OR  (a.ShichosonName NOT LIKE '%市%区%') ")
        ' Needed because NOT LIKE on a NULL name yields unknown rather than true, so rows with
        ' NULL names would otherwise be left out.
        sql.Append("  OR  (ISNULL(a.ShichosonName,'') = '') ")
        sql.Append("  )")

        Dim strSql As String = sql.ToString

        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return MyBase.ExecSelect(strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, strSql, prm, AddressOf GetNkyShichoson, DataVersion)
        End If

    End Function

End Class

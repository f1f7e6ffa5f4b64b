' Reads, inserts and deletes rows of the M_NkyBankShiten table for one JimushoID and NaibuID pair,
' as the INkyDac implementation. Each public method builds its SQL text and a ParameterCollection
' and hands both to a DacBase Exec method. When the caller gives a SqlConnection, the overload
' that takes it and the SqlTransaction is used; otherwise the connection-less overload is used.
' SelectInfo passes GetNkyBankShiten as a delegate that creates the typed NkyBankShitenData for
' the result. No state is kept between calls.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

#Region "NkyBankShitenDac"

''' <summary>
''' 銀行支店コードのデータアクセスクラスです
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyBankShitenDac
    Inherits DacBase
    Implements INkyDac

    ''' <summary>
    ''' Names the typed DataSet class that GetNkyBankShiten creates, so this ID matches the result
    ''' type of SelectInfo.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyBankShitenData"
        End Get
    End Property

    ''' <summary>
    ''' 銀行支店コードテーブルからレコードを取得します
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>DataSet　取得したデータセット</returns>
    Public Function SelectInfo( _
             ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        Dim params As New ParameterCollection
        Dim sql As New Text.StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,BankShitenID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,BankCode ")
        sql.Append("      ,BankName ")
        sql.Append("      ,BankNameFurigana ")
        sql.Append("      ,ShitenCode ")
        sql.Append("      ,ShitenName ")
        sql.Append("      ,ShitenNameFurigana ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyBankShiten ")
        ' Both keys are bound as parameters, and every row of the pair is returned, whatever its
        ' BankShitenID or StartYmd to EndYmd period.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")

        '並び順を指定する
        sql.Append("ORDER BY ")
        ' Rows come back in ascending HyojiJunjo order, and rows with equal HyojiJunjo have no
        ' fixed order among themselves.
        sql.Append("    HyojiJunjo ASC")

        Dim SQLtext As String = sql.ToString()

        '値を設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        ' With no connection, the base overload without con is used. Otherwise con and trans are
        ' passed on, so the query runs on the caller's connection; trans is passed even when it is
        ' Nothing.
        If con Is Nothing Then
            Return Me.ExecSelect(SQLtext, params, AddressOf GetNkyBankShiten, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, SQLtext, params, AddressOf GetNkyBankShiten, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Factory handed to ExecSelect through AddressOf, which creates a new, empty NkyBankShitenData
    ''' each time it is called.
    ''' </summary>
    Private Function GetNkyBankShiten() As System.Data.DataSet

        Dim ds As New NkyBankShitenData

        ' Makes string comparisons inside the DataSet case-sensitive, so codes that differ only in
        ' letter case stay distinct. This covers Select filters, sorting and unique constraints.
        ds.CaseSensitive = True

        Return ds

    End Function

    ''' <summary>
    ''' 銀行支店コードテーブルにレコードを書き込みます
    ''' </summary>
    ''' <param name="ds">DataSet　書き込むデータセット</param>
    ''' <returns>戻り値　影響を受けた行数</returns>
    Public Function InsertInfo( _
             ByVal ds As System.Data.DataSet _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0 _
            , Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

        Dim params As New ParameterCollection
        Dim sql As New Text.StringBuilder

        ' RowVersion is left out of the column list, so nothing from the row is written to it.
        ' LastUpdateTime is set by the server's GETDATE() at insert time.
        sql.Append("INSERT INTO M_NkyBankShiten ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,BankShitenID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,BankCode ")
        sql.Append("           ,BankName ")
        sql.Append("           ,BankNameFurigana ")
        sql.Append("           ,ShitenCode ")
        sql.Append("           ,ShitenName ")
        sql.Append("           ,ShitenNameFurigana ")
        sql.Append("           ,HyojiJunjo ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@BankShitenID ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@BankCode ")
        sql.Append("           ,@BankName ")
        sql.Append("           ,@BankNameFurigana ")
        sql.Append("           ,@ShitenCode ")
        sql.Append("           ,@ShitenName ")
        sql.Append("           ,@ShitenNameFurigana ")
        sql.Append("           ,@HyojiJunjo ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        Dim SQLtext As String = sql.ToString()

        '値を設定
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@BankShitenID")
        params.Add("@StartYmd")
        params.Add("@EndYmd")
        params.Add("@BankCode")
        params.Add("@BankName")
        params.Add("@BankNameFurigana")
        params.Add("@ShitenCode")
        params.Add("@ShitenName")
        params.Add("@ShitenNameFurigana")
        params.Add("@HyojiJunjo")
        params.Add("@LastUpdateUserID")

        ' Running total of affected rows. For example, three rows that each insert one record give
        ' 3, and an empty table gives 0 with no statement run.
        Dim ret As Integer = 0

        ' The DataSet must hold a table named M_NkyBankShiten, and each row in its Rows collection
        ' is sent as its own INSERT.
        For Each row As DataRow In ds.Tables("M_NkyBankShiten").Rows
            params("@JimushoID").Value = row.Item("JimushoID")
            params("@NaibuID").Value = row.Item("NaibuID")
            params("@BankShitenID").Value = row.Item("BankShitenID")
            params("@StartYmd").Value = row.Item("StartYmd")
            params("@EndYmd").Value = row.Item("EndYmd")
            params("@BankCode").Value = row.Item("BankCode")
            params("@BankName").Value = row.Item("BankName")
            params("@BankNameFurigana").Value = row.Item("BankNameFurigana")
            params("@ShitenCode").Value = row.Item("ShitenCode")
            params("@ShitenName").Value = row.Item("ShitenName")
            params("@ShitenNameFurigana").Value = row.Item("ShitenNameFurigana")
            params("@HyojiJunjo").Value = row.Item("HyojiJunjo")
            ' LastUpdateUserID comes from the UserID argument for every row, not from the row
            ' itself; when the caller omits it, an empty string is written.
            params("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                ret += MyBase.ExecInsert(SQLtext, params, DataVersion)
            Else
                ret += MyBase.ExecInsert(con, trans, SQLtext, params, DataVersion)
            End If
        Next

        Return ret

    End Function

    ''' <summary>
    ''' 銀行支店コードテーブルから主キーが一致するレコードを削除します
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>戻り値　影響を受けた行数</returns>
    Public Function DeleteInfo( _
             ByVal JimushoID As String _
            , ByVal NaibuID As Integer _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        Dim params As New ParameterCollection
        Dim sql As String = ""

        ' Deletes every row for the JimushoID and NaibuID pair in one statement, across all
        ' BankShitenID values and periods.
        sql &= "DELETE FROM M_NkyBankShiten "
        sql &= " WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        '戻り値を初期化
        Dim ret As Integer = 0

        ' Uses the same connection choice as SelectInfo, and the returned count is whatever the
        ' chosen ExecDelete overload reports.
        If con Is Nothing Then
            ret += MyBase.ExecDelete(sql, params, DataVersion)
        Else
            ret += MyBase.ExecDelete(con, trans, sql, params, DataVersion)
        End If

        Return ret

    End Function

End Class

#End Region

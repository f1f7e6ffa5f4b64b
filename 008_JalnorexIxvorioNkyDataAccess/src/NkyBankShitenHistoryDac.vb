' Works on the same M_NkyBankShiten table by date, as the INkyHistoryDac implementation.
' SelectInfo and DeleteInfo act on the rows of a JimushoID and NaibuID pair whose StartYmd to
' EndYmd period contains a given date, and InsertInfo writes every row of a DataSet. Each method
' builds SQL text and a ParameterCollection and passes them to a DacBase Exec method. The overload
' with the caller's SqlConnection and SqlTransaction is used when a connection is given.
' GetNkyBankShiten is handed to ExecSelect as the NkyBankShitenData factory, and no state is kept
' between calls.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

#Region "NkyBankShitenHistoryDac"

''' <summary>
''' 銀行支店コードのデータアクセスクラスです
''' </summary>
<ClassVersion("1.0.0")> _
Public Class NkyBankShitenHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Same ID as NkyBankShitenDac, because both classes read into NkyBankShitenData, the class
    ''' GetNkyBankShiten creates.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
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
            , ByVal GyomuYmd As String _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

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
        ' BETWEEN includes both ends, so a date equal to StartYmd or EndYmd matches. There is no
        ' ORDER BY, so rows come back in no fixed order, and overlapping periods can return more
        ' than one row.
        sql.Append("WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuDate  BETWEEN StartYmd AND EndYmd) ")

        Dim SQLtext As String = sql.ToString()

        '値を設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        ' The GyomuYmd argument is bound to the parameter named @GyomuDate in the SQL and sent as
        ' a String. Its comparison with StartYmd and EndYmd follows the server's rules for those
        ' column types.
        params.Add("@GyomuDate", GyomuYmd)

        ' With no connection, the base overload without con is used. Otherwise con and trans go to
        ' the base, so the query runs on the caller's connection.
        If con Is Nothing Then
            Return Me.ExecSelect(SQLtext, params, AddressOf GetNkyBankShiten, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, SQLtext, params, AddressOf GetNkyBankShiten, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Creates a new NkyBankShitenData on each call, as the factory ExecSelect receives for the
    ''' result DataSet.
    ''' </summary>
    Private Function GetNkyBankShiten() As System.Data.DataSet

        Dim ds As New NkyBankShitenData

        ' Makes string comparison inside the DataSet case-sensitive, matching NkyBankShitenDac.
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
            , Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        Dim params As New ParameterCollection
        Dim sql As New Text.StringBuilder

        ' This is the same statement as NkyBankShitenDac.InsertInfo. No date check is made here,
        ' so a row whose period overlaps an existing one is inserted unless the table itself
        ' refuses it. RowVersion is not written, and LastUpdateTime comes from GETDATE().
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

        Dim ret As Integer = 0

        ' The DataSet must contain a table named M_NkyBankShiten. Each row becomes one INSERT and
        ' ret sums the counts; for example, two rows that insert one record each return 2.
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
            ' For every row, the UserID argument is written in place of any value the row holds,
            ' or an empty string when the argument is omitted.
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
            , ByVal StartYmd As String _
            , Optional ByVal con As SqlConnection = Nothing _
            , Optional ByVal trans As SqlTransaction = Nothing _
            , Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim params As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyBankShiten "
        ' Unlike NkyBankShitenDac.DeleteInfo, only rows whose period contains the given date are
        ' deleted. The StartYmd argument is bound to @GyomuYmd and tested with BETWEEN against
        ' each row's StartYmd and EndYmd, with both ends included.
        sql &= " WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) "

        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@GyomuYmd", StartYmd)

        '戻り値を初期化
        Dim ret As Integer = 0

        ' ret starts at 0 and takes the count from the ExecDelete overload chosen by whether con
        ' is given.
        If con Is Nothing Then
            ret += MyBase.ExecDelete(sql, params, DataVersion)
        Else
            ret += MyBase.ExecDelete(con, trans, sql, params, DataVersion)
        End If

        Return ret

    End Function

End Class

#End Region

' Four data-access classes over SQL Server tables, each deriving from DacBase and handing
' execution to its ExecSelect, ExecInsert and ExecDelete overloads. Three of them implement
' INkyHistoryDac in the same shape. SelectInfo reads the rows whose StartYmd to EndYmd period
' contains a given date into a typed DataSet. InsertInfo writes the rows of one DataSet table, and
' DeleteInfo removes the rows whose period contains a date. Every method builds parameterized SQL,
' then chooses the base overload by whether a connection was passed, so a caller can run several
' calls on one connection and SqlTransaction. NkyJigyoHokenCommonDac only reads: it joins
' M_NkyJigyosho, M_NkyHoken and M_NkyRyoritsu for one JimushoID and NaibuID.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.DacBase

''' <summary>
''' NkyHokenHistoryDac
''' </summary>
''' <remarks>
''' 20120320 移行
''' </remarks>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyHokenHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Returns the class name of the typed DataSet, Nky.Data.NkyHokenData, that GetNkyHoken creates
    ''' for SelectInfo to fill.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            '20200121 value追加
            Return "NkyHokenData"
        End Get
    End Property

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <returns>取得情報</returns>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, _
                           ByVal GyomuYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet _
    Implements INkyHistoryDac.SelectInfo
        'パラメータ
        Dim paramCollect As New ParameterCollection
        ' The SQL text holds only fixed words and @ placeholders; the three arguments reach the
        ' database as parameter values, never as part of the statement text.
        Dim strSelect As New StringBuilder

        strSelect.Append("SELECT JimushoID ")
        strSelect.Append("      ,NaibuID ")
        strSelect.Append("      ,JigyoshoID ")
        strSelect.Append("      ,StartYmd ")
        strSelect.Append("      ,EndYmd ")
        strSelect.Append("      ,KenpoKanyuKbn ")
        strSelect.Append("      ,KenpoKbn ")
        strSelect.Append("      ,KenpoJimushoCode ")
        strSelect.Append("      ,KenpoSeiriCode1 ")
        strSelect.Append("      ,KenpoSeiriCode2 ")
        strSelect.Append("      ,KenpoHasuShori ")
        strSelect.Append("      ,KaigoShiteiKbn ")
        strSelect.Append("      ,KounenKanyuKbn ")
        strSelect.Append("      ,KounenSeiriCode1 ")
        strSelect.Append("      ,KounenSeiriCode2 ")
        strSelect.Append("      ,KounenHasuShori ")
        strSelect.Append("      ,KikinKanyuKbn ")
        strSelect.Append("      ,KikinCode ")
        strSelect.Append("      ,KikinJimushoCode ")
        strSelect.Append("      ,KikinSetsuritsuYmd ")
        strSelect.Append("      ,KikinHasuShori ")
        strSelect.Append("      ,RouhoKanyuKbn ")
        strSelect.Append("      ,RouhoJimushoCode1 ")
        strSelect.Append("      ,RouhoJimushoCode2 ")
        strSelect.Append("      ,RouhoJimushoCode3 ")
        strSelect.Append("      ,RouhoJigyoshoKbn ")
        strSelect.Append("      ,RouhoHasuShori ")
        strSelect.Append("      ,RowVersion ")
        strSelect.Append("      ,LastUpdateUserID ")
        strSelect.Append("      ,LastUpdateTime ")
        strSelect.Append("  FROM  M_NkyHoken ")
        ' BETWEEN includes both ends, so a row matches when GyomuYmd equals its StartYmd, equals
        ' its EndYmd or lies between them. If stored periods overlap for one JimushoID and
        ' NaibuID, more than one row comes back. GyomuYmd is a string compared against the stored
        ' values, so it has to use the same format as StartYmd and EndYmd.
        strSelect.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")

        Dim sql As String = strSelect.ToString
        paramCollect.Add("@JimushoID", jimushoID)
        paramCollect.Add("@NaibuID", NaibuID)
        paramCollect.Add("@GyomuYmd", GyomuYmd)
        ' With no connection, the overload without con and trans is used and DacBase handles the
        ' connection. With one, the query runs on the caller's connection and transaction, so it
        ' can take part in work the caller has not yet committed.
        If con Is Nothing Then
            ' GetNkyHoken is passed as a delegate, not called here, so DacBase obtains from it the
            ' empty typed DataSet to fill; DataVersion is passed through unchanged.
            Return ExecSelect(sql, paramCollect, AddressOf GetNkyHoken, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, paramCollect, AddressOf GetNkyHoken, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データセット定義
    ''' </summary>
    ''' <returns>データセット定義</returns>
    Private Function GetNkyHoken() As DataSet
        Dim ds As New Nky.Data.NkyHokenData()
        ' CaseSensitive = True makes string comparisons inside this DataSet, such as
        ' DataTable.Select filters, tell upper from lower case; a new DataSet compares
        ' case-insensitively by default.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 新規登録
    ''' </summary>
    ''' <param name="ds">登録データセット</param>
    ''' <returns>件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer _
Implements INkyHistoryDac.InsertInfo
        Dim paramCollect As New ParameterCollection
        Dim strInsert As New StringBuilder

        ' RowVersion is absent from both the column list and the VALUES list, so its value is left
        ' to the table definition.
        strInsert.Append("INSERT INTO M_NkyHoken ")
        strInsert.Append("           (JimushoID ")
        strInsert.Append("           ,NaibuID ")
        strInsert.Append("           ,JigyoshoID ")
        strInsert.Append("           ,StartYmd ")
        strInsert.Append("           ,EndYmd ")
        strInsert.Append("           ,KenpoKanyuKbn ")
        strInsert.Append("           ,KenpoKbn ")
        strInsert.Append("           ,KenpoJimushoCode ")
        strInsert.Append("           ,KenpoSeiriCode1 ")
        strInsert.Append("           ,KenpoSeiriCode2 ")
        strInsert.Append("           ,KenpoHasuShori ")
        strInsert.Append("           ,KaigoShiteiKbn ")
        strInsert.Append("           ,KounenKanyuKbn ")
        strInsert.Append("           ,KounenSeiriCode1 ")
        strInsert.Append("           ,KounenSeiriCode2 ")
        strInsert.Append("           ,KounenHasuShori ")
        strInsert.Append("           ,KikinKanyuKbn ")
        strInsert.Append("           ,KikinCode ")
        strInsert.Append("           ,KikinJimushoCode ")
        strInsert.Append("           ,KikinSetsuritsuYmd ")
        strInsert.Append("           ,KikinHasuShori ")
        strInsert.Append("           ,RouhoKanyuKbn ")
        strInsert.Append("           ,RouhoJimushoCode1 ")
        strInsert.Append("           ,RouhoJimushoCode2 ")
        strInsert.Append("           ,RouhoJimushoCode3 ")
        strInsert.Append("           ,RouhoJigyoshoKbn ")
        strInsert.Append("           ,RouhoHasuShori ")
        strInsert.Append("           ,LastUpdateUserID ")
        strInsert.Append("           ,LastUpdateTime) ")
        strInsert.Append("     VALUES ")
        strInsert.Append("           (@JimushoID ")
        strInsert.Append("           ,@NaibuID ")
        strInsert.Append("           ,@JigyoshoID ")
        strInsert.Append("           ,@StartYmd ")
        strInsert.Append("           ,@EndYmd ")
        strInsert.Append("           ,@KenpoKanyuKbn ")
        strInsert.Append("           ,@KenpoKbn ")
        strInsert.Append("           ,@KenpoJimushoCode ")
        strInsert.Append("           ,@KenpoSeiriCode1 ")
        strInsert.Append("           ,@KenpoSeiriCode2 ")
        strInsert.Append("           ,@KenpoHasuShori ")
        strInsert.Append("           ,@KaigoShiteiKbn ")
        strInsert.Append("           ,@KounenKanyuKbn ")
        strInsert.Append("           ,@KounenSeiriCode1 ")
        strInsert.Append("           ,@KounenSeiriCode2 ")
        strInsert.Append("           ,@KounenHasuShori ")
        strInsert.Append("           ,@KikinKanyuKbn ")
        strInsert.Append("           ,@KikinCode ")
        strInsert.Append("           ,@KikinJimushoCode ")
        strInsert.Append("           ,@KikinSetsuritsuYmd ")
        strInsert.Append("           ,@KikinHasuShori ")
        strInsert.Append("           ,@RouhoKanyuKbn ")
        strInsert.Append("           ,@RouhoJimushoCode1 ")
        strInsert.Append("           ,@RouhoJimushoCode2 ")
        strInsert.Append("           ,@RouhoJimushoCode3 ")
        strInsert.Append("           ,@RouhoJigyoshoKbn ")
        strInsert.Append("           ,@RouhoHasuShori ")
        strInsert.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime takes the database server's clock through GETDATE(), not a value from the
        ' row; the two grade classes below stamp DateTime.Now from the application machine
        ' instead.
        strInsert.Append("           ,GETDATE()) ")

        Dim sql As String = strInsert.ToString

        ' Each parameter is registered once by name without a value, and the loop only overwrites
        ' .Value for each row. The names here, the placeholders in the SQL and the assignments in
        ' the loop therefore have to stay in step when a column is added or removed.
        paramCollect.Add("@JimushoID")
        paramCollect.Add("@NaibuID")
        paramCollect.Add("@JigyoshoID")
        paramCollect.Add("@StartYmd")
        paramCollect.Add("@EndYmd")
        paramCollect.Add("@KenpoKanyuKbn")
        paramCollect.Add("@KenpoKbn")
        paramCollect.Add("@KenpoJimushoCode")
        paramCollect.Add("@KenpoSeiriCode1")
        paramCollect.Add("@KenpoSeiriCode2")
        paramCollect.Add("@KenpoHasuShori")
        paramCollect.Add("@KaigoShiteiKbn")
        paramCollect.Add("@KounenKanyuKbn")
        paramCollect.Add("@KounenSeiriCode1")
        paramCollect.Add("@KounenSeiriCode2")
        paramCollect.Add("@KounenHasuShori")
        paramCollect.Add("@KikinKanyuKbn")
        paramCollect.Add("@KikinCode")
        paramCollect.Add("@KikinJimushoCode")
        paramCollect.Add("@KikinSetsuritsuYmd")
        paramCollect.Add("@KikinHasuShori")
        paramCollect.Add("@RouhoKanyuKbn")
        paramCollect.Add("@RouhoJimushoCode1")
        paramCollect.Add("@RouhoJimushoCode2")
        paramCollect.Add("@RouhoJimushoCode3")
        paramCollect.Add("@RouhoJigyoshoKbn")
        paramCollect.Add("@RouhoHasuShori")
        paramCollect.Add("@LastUpdateUserID")


        Dim cnt As Integer = 0
        ' Runs one INSERT per row of the table named M_NkyHoken, which the DataSet must contain
        ' along with every column read below. Example: a table with 3 rows gives three ExecInsert
        ' calls, and if each reports 1 the method returns 3. An empty table makes no database call
        ' and returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyHoken").Rows
            paramCollect("@JimushoID").Value = dr("JimushoID")
            paramCollect("@NaibuID").Value = dr("NaibuID")
            paramCollect("@JigyoshoID").Value = dr("JigyoshoID")
            paramCollect("@StartYmd").Value = dr("StartYmd")
            paramCollect("@EndYmd").Value = dr("EndYmd")
            paramCollect("@KenpoKanyuKbn").Value = dr("KenpoKanyuKbn")
            paramCollect("@KenpoKbn").Value = dr("KenpoKbn")
            paramCollect("@KenpoJimushoCode").Value = dr("KenpoJimushoCode")
            paramCollect("@KenpoSeiriCode1").Value = dr("KenpoSeiriCode1")
            paramCollect("@KenpoSeiriCode2").Value = dr("KenpoSeiriCode2")
            paramCollect("@KenpoHasuShori").Value = dr("KenpoHasuShori")
            paramCollect("@KaigoShiteiKbn").Value = dr("KaigoShiteiKbn")
            paramCollect("@KounenKanyuKbn").Value = dr("KounenKanyuKbn")
            paramCollect("@KounenSeiriCode1").Value = dr("KounenSeiriCode1")
            paramCollect("@KounenSeiriCode2").Value = dr("KounenSeiriCode2")
            paramCollect("@KounenHasuShori").Value = dr("KounenHasuShori")
            paramCollect("@KikinKanyuKbn").Value = dr("KikinKanyuKbn")
            paramCollect("@KikinCode").Value = dr("KikinCode")
            paramCollect("@KikinJimushoCode").Value = dr("KikinJimushoCode")
            paramCollect("@KikinSetsuritsuYmd").Value = dr("KikinSetsuritsuYmd")
            paramCollect("@KikinHasuShori").Value = dr("KikinHasuShori")
            paramCollect("@RouhoKanyuKbn").Value = dr("RouhoKanyuKbn")
            paramCollect("@RouhoJimushoCode1").Value = dr("RouhoJimushoCode1")
            paramCollect("@RouhoJimushoCode2").Value = dr("RouhoJimushoCode2")
            paramCollect("@RouhoJimushoCode3").Value = dr("RouhoJimushoCode3")
            paramCollect("@RouhoJigyoshoKbn").Value = dr("RouhoJigyoshoKbn")
            paramCollect("@RouhoHasuShori").Value = dr("RouhoHasuShori")
            ' LastUpdateUserID comes from the UserId argument for every row; whatever the row
            ' holds in that column is not read.
            paramCollect("@LastUpdateUserID").Value = UserId

            ' Passing con and trans puts every row's INSERT on the caller's connection and
            ' transaction, so the caller can commit or roll back the whole set together. Without
            ' them, each row goes through the overload that leaves the connection to DacBase.
            If con Is Nothing Then
                cnt += ExecInsert(sql, paramCollect, DataVersion)
            Else
                cnt += ExecInsert(con, trans, sql, paramCollect, DataVersion)
            End If
        Next

        ' The returned value is the sum of the counts ExecInsert reported for each row, not the
        ' number of rows in the DataSet.
        Return cnt
    End Function

    ''' <summary>
    ''' 履歴削除SQL文
    ''' </summary>
    ''' <returns>件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal StartYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer _
    Implements INkyHistoryDac.DeleteInfo
        Dim paramCollect As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyHoken "
        ' The StartYmd argument is tested as a point inside each row's period; it is not compared
        ' with the StartYmd column for equality. Every row whose period contains it is deleted.
        ' That includes a row that began before the given value and ends after it, and a row
        ' starting exactly on it, because BETWEEN includes both ends.
        sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@StartYmd  BETWEEN StartYmd AND EndYmd)  "

        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@NaibuID", NaibuID)
        paramCollect.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            ' Returns the count reported by ExecDelete; when no row's period contains StartYmd,
            ' nothing is removed.
            Return ExecDelete(sql, paramCollect, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, paramCollect, DataVersion)
        End If
    End Function

End Class

''' <summary>
''' NkyHyojunHoushuKenpoHistoryDac
''' </summary>
''' <remarks>
''' 20120320 移行
''' </remarks>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyHyojunHoushuKenpoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Returns the class name of the typed DataSet, Nky.Data.NkyHyojunHoushuKenpoData, that
    ''' GetNkyHyojunHoushuKenpo creates for SelectInfo.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            '20200121 value追加
            Return "NkyHyojunHoushuKenpoData"
        End Get
    End Property

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <returns>取得情報</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                           ByVal GyomuYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet _
    Implements INkyHistoryDac.SelectInfo
        'パラメータ
        Dim paramCollect As New ParameterCollection
        Dim strSelect As New StringBuilder

        strSelect.Append("SELECT JimushoID ")
        strSelect.Append("      ,KenpoToukyu ")
        strSelect.Append("      ,StartYmd ")
        strSelect.Append("      ,EndYmd ")
        strSelect.Append("      ,HoushuKagen ")
        strSelect.Append("      ,HoushuJyogen ")
        strSelect.Append("      ,HyojunHoushu ")
        strSelect.Append("      ,ToukyuKyokaiKbn ")
        strSelect.Append("      ,RowVersion ")
        strSelect.Append("      ,LastUpdateUserID ")
        strSelect.Append("      ,LastUpdateTime ")
        strSelect.Append("  FROM M_NkyHyojunHoushuKenpo ")
        ' NaibuID is part of the signature but does not appear in this filter. The result is
        ' therefore every row of M_NkyHyojunHoushuKenpo for the JimushoID whose period contains
        ' GyomuYmd, one for each KenpoToukyu value in effect.
        strSelect.Append("  WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")
        ' Rows come back in ascending KenpoToukyu order, so code reading the filled table by
        ' position gets them sorted by that column.
        strSelect.Append(" ORDER BY KenpoToukyu ")

        Dim sql As String = strSelect.ToString
        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@GyomuYmd", GyomuYmd)
        If con Is Nothing Then
            Return ExecSelect(sql, paramCollect, AddressOf GetNkyHyojunHoushuKenpo, DataVersion)
        Else
            ' Same choice of overload as in NkyHokenHistoryDac: the caller's connection and
            ' transaction are used only when con is given.
            Return ExecSelect(con, trans, sql, paramCollect, AddressOf GetNkyHyojunHoushuKenpo, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データセット定義
    ''' </summary>
    ''' <returns>データセット定義</returns>
    Private Function GetNkyHyojunHoushuKenpo() As DataSet
        Dim ds As New Nky.Data.NkyHyojunHoushuKenpoData()
        ' Case-sensitive string comparisons inside the returned DataSet, as for the other history
        ' classes.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 新規登録
    ''' </summary>
    ''' <param name="ds">登録データセット</param>
    ''' <returns>件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer _
    Implements INkyHistoryDac.InsertInfo
        ' Every row of M_NkyHyojunHoushuKenpo in the caller's DataSet is stamped with userId and
        ' the local DateTime.Now before insertion. The DataSet is a reference, so these values
        ' remain in the caller's rows after the call, even if the insert then fails.
        For Each dr As DataRow In ds.Tables("M_NkyHyojunHoushuKenpo").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now()
        Next

        If con Is Nothing Then
            ' Instead of a per-row INSERT loop, the whole DataSet goes to the DacBase overload
            ' that takes a DataSet and table names, here the same name twice. The column mapping
            ' and the returned count come from that overload.
            Return ExecInsert(ds, "M_NkyHyojunHoushuKenpo", "M_NkyHyojunHoushuKenpo", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyHyojunHoushuKenpo", "M_NkyHyojunHoushuKenpo", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 履歴削除SQL文
    ''' </summary>
    ''' <returns>件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer _
    Implements INkyHistoryDac.DeleteInfo
        Dim paramCollect As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyHyojunHoushuKenpo "
        ' As in SelectInfo, NaibuID is not part of the condition. One call therefore removes every
        ' grade row of the JimushoID whose period contains GyomuYmd. Example: if N grade rows are
        ' in effect on that date, all N are deleted, whatever NaibuID was passed.
        sql &= "WHERE JimushoID = @JimushoID "
        sql &= " AND @GyomuYmd BETWEEN StartYmd AND EndYmd"

        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecDelete(sql, paramCollect, DataVersion)
        Else
            ' Returns the count reported by ExecDelete, run on the caller's connection and
            ' transaction when con is given.
            Return ExecDelete(con, trans, sql, paramCollect, DataVersion)
        End If
    End Function

End Class

''' <summary>
''' NkyHyojunHoushuKounenHistoryDac
''' </summary>
''' <remarks>
''' 20120320 移行
''' </remarks>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")> _
Public Class NkyHyojunHoushuKounenHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' Returns the class name of the typed DataSet, Nky.Data.NkyHyojunHoushuKounenData, that
    ''' GetNkyHyojunHoushuKounen creates for SelectInfo.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            '20200121 value追加
            Return "NkyHyojunHoushuKounenData"
        End Get
    End Property

    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <returns>取得情報</returns>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                           ByVal GyomuYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                           Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet _
    Implements INkyHistoryDac.SelectInfo
        'パラメータ
        Dim paramCollect As New ParameterCollection
        Dim strSelect As New StringBuilder

        strSelect.Append("SELECT JimushoID ")
        strSelect.Append(" ,KounenToukyu ")
        strSelect.Append(" ,StartYmd ")
        strSelect.Append(" ,EndYmd ")
        strSelect.Append(" ,HoushuKagen ")
        strSelect.Append(" ,HoushuJyogen ")
        strSelect.Append(" ,HyojunHoushu ")
        strSelect.Append(" ,ToukyuKyokaiKbn ")
        strSelect.Append(" ,RowVersion ")
        strSelect.Append(" ,LastUpdateUserID ")
        strSelect.Append(" ,LastUpdateTime ")
        strSelect.Append("  FROM M_NkyHyojunHoushuKounen ")
        ' Follows the same pattern as the Kenpo version, on M_NkyHyojunHoushuKounen. The filter
        ' uses only JimushoID and GyomuYmd, so NaibuID has no effect on which rows are returned.
        strSelect.Append("WHERE (JimushoID = @JimushoID) AND (@GyomuYmd BETWEEN StartYmd AND EndYmd) ")
        ' Rows are sorted ascending by KounenToukyu, so the filled table lists the grades in that
        ' order.
        strSelect.Append(" ORDER BY KounenToukyu ")

        Dim sql As String = strSelect.ToString
        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@GyomuYmd", GyomuYmd)
        If con Is Nothing Then
            Return ExecSelect(sql, paramCollect, AddressOf GetNkyHyojunHoushuKounen, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, paramCollect, AddressOf GetNkyHyojunHoushuKounen, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' データセット定義
    ''' </summary>
    ''' <returns>データセット定義</returns>
    Private Function GetNkyHyojunHoushuKounen() As DataSet
        Dim ds As New Nky.Data.NkyHyojunHoushuKounenData()
        ' Case-sensitive string comparisons inside the returned DataSet, matching the other typed
        ' DataSets in this file.
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 新規登録
    ''' </summary>
    ''' <param name="ds">登録データセット</param>
    ''' <returns>件数</returns>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                       Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer _
    Implements INkyHistoryDac.InsertInfo
        ' Stamps userId and the application machine's DateTime.Now into each row of the caller's
        ' M_NkyHyojunHoushuKounen table. These values stay in the caller's DataSet after the call.
        For Each dr As DataRow In ds.Tables("M_NkyHyojunHoushuKounen").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now()
        Next

        If con Is Nothing Then
            ' The whole table is handed to the DataSet overload of ExecInsert, with the same name
            ' for the DataSet table and the database table; its return value is passed back as the
            ' count.
            Return ExecInsert(ds, "M_NkyHyojunHoushuKounen", "M_NkyHyojunHoushuKounen", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyHyojunHoushuKounen", "M_NkyHyojunHoushuKounen", con, trans, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 履歴削除SQL文
    ''' </summary>
    ''' <returns>件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer _
    Implements INkyHistoryDac.DeleteInfo
        Dim paramCollect As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyHyojunHoushuKounen "
        sql &= "WHERE JimushoID = @JimushoID "
        ' NaibuID is not used here either. Every grade row of the JimushoID whose period includes
        ' GyomuYmd, ends included, is deleted in one statement.
        sql &= " AND @GyomuYmd BETWEEN StartYmd AND EndYmd"

        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@GyomuYmd", GyomuYmd)

        If con Is Nothing Then
            Return ExecDelete(sql, paramCollect, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, paramCollect, DataVersion)
        End If
    End Function

End Class

''' <summary>
''' 事業保険類共通
''' </summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyJigyoHokenCommonDac
    Inherits DacBase


#Region "SQL文"
    ''' <summary>
    ''' 情報取得
    ''' </summary>
    ''' <returns>取得情報</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, StartYmd As String, GyomuYmd As String, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet
        'パラメータ
        Dim paramCollect As New ParameterCollection
        ' This class does not implement INkyHistoryDac and offers only this read. It takes two
        ' dates because the workplace rows and the insurance and rate rows are each selected by a
        ' different date.
        Dim strSelect As New StringBuilder

        strSelect.Append("SELECT A.JimushoID")
        strSelect.Append("      , A.NaibuID")
        strSelect.Append("      , A.JigyoshoID")
        strSelect.Append("      , A.StartYmd")
        strSelect.Append("      , A.EndYmd")
        strSelect.Append("      , A.JigyoshoCode")
        strSelect.Append("      , A.JigyoshoName")
        strSelect.Append("      , A.JigyoshoHyojiName")
        strSelect.Append("      , A.RowVersion")
        strSelect.Append("      , A.LastUpdateUserID")
        strSelect.Append("      , A.LastUpdateTime")
        strSelect.Append("      , B.JimushoID")
        strSelect.Append("      , B.NaibuID")
        strSelect.Append("      , B.JigyoshoID")
        strSelect.Append("      , B.StartYmd")
        strSelect.Append("      , B.EndYmd")
        strSelect.Append("      , B.KenpoKanyuKbn")
        strSelect.Append("      , B.KenpoKbn")
        strSelect.Append("      , B.KenpoJimushoCode")
        strSelect.Append("      , B.KenpoSeiriCode1")
        strSelect.Append("      , B.KenpoSeiriCode2")
        strSelect.Append("      , B.KenpoHasuShori")
        strSelect.Append("      , B.KaigoShiteiKbn")
        strSelect.Append("      , B.KounenKanyuKbn")
        strSelect.Append("      , B.KounenSeiriCode1")
        strSelect.Append("      , B.KounenSeiriCode2")
        strSelect.Append("      , B.KounenHasuShori")
        strSelect.Append("      , B.KikinKanyuKbn")
        strSelect.Append("      , B.KikinCode")
        strSelect.Append("      , B.KikinJimushoCode")
        strSelect.Append("      , B.KikinSetsuritsuYmd")
        strSelect.Append("      , B.KikinHasuShori")
        strSelect.Append("      , B.RouhoKanyuKbn")
        strSelect.Append("      , B.RouhoJimushoCode1")
        strSelect.Append("      , B.RouhoJimushoCode2")
        strSelect.Append("      , B.RouhoJigyoshoKbn")
        strSelect.Append("      , B.RouhoHasuShori")
        strSelect.Append("      , B.RowVersion")
        strSelect.Append("      , B.LastUpdateUserID")
        strSelect.Append("      , B.LastUpdateTime")
        strSelect.Append("      , C.JimushoID")
        strSelect.Append("      , C.NaibuID")
        strSelect.Append("      , C.HokenShubetsu")
        strSelect.Append("      , C.JigyoshoID")
        strSelect.Append("      , C.ShahoToukyu")
        strSelect.Append("      , C.StartYmd")
        strSelect.Append("      , C.EndYmd")
        strSelect.Append("      , C.ZentaiRyoritsu")
        strSelect.Append("      , C.Ryoritsu")
        strSelect.Append("      , C.ShoyoJyogen")
        strSelect.Append("      , C.Comment")
        strSelect.Append("      , C.RowVersion")
        strSelect.Append("      , C.LastUpdateUserID")
        strSelect.Append("      , C.LastUpdateTime")
        ' GyomuYmd picks the M_NkyJigyosho row (A) in effect, while StartYmd picks the M_NkyHoken
        ' (B) and M_NkyRyoritsu (C) rows in effect. B and C are matched to A on both JigyoshoID
        ' and NaibuID.
        strSelect.Append("        FROM M_NkyJigyosho AS A INNER JOIN M_NkyHoken AS B ON A.JigyoshoID = B.JigyoshoID")
        strSelect.Append("        AND A.NaibuID = B.NaibuID")
        strSelect.Append("        AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd)")
        strSelect.Append("        AND (@StartYmd BETWEEN B.StartYmd AND B.EndYmd)")
        ' Because both joins are INNER, an A row with no B row or no C row in effect on StartYmd
        ' is dropped from the result. An A row with several matching C rows appears once per C
        ' row, with its A and B columns repeated.
        strSelect.Append("        INNER JOIN M_NkyRyoritsu AS C ON A.JigyoshoID = C.JigyoshoID")
        strSelect.Append("        AND A.NaibuID = C.NaibuID")
        strSelect.Append("        AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd)")
        strSelect.Append("        AND (@StartYmd BETWEEN C.StartYmd AND C.EndYmd)")
        ' Only C rows whose HokenShubetsu is 1 and whose ShahoToukyu is 0 join; rows with other
        ' values in those two columns never appear.
        strSelect.Append("        AND (C.HokenShubetsu = 1) AND (C.ShahoToukyu = 0)")
        ' Only A is tested against JimushoID; B and C are tied to the request solely through the
        ' JigyoshoID and NaibuID join.
        strSelect.Append("        WHERE (A.JimushoID = @JimushoID) ")
        strSelect.Append("        AND (A.NaibuID = @NaibuID) ")
        ' JigyoshoCode is the main sort key. The join makes B.JigyoshoID and C.JigyoshoID equal to
        ' A's, so these keys only break ties between rows with the same JigyoshoCode.
        strSelect.Append("        ORDER BY A.JigyoshoCode, B.JigyoshoID, C.JigyoshoID")

        Dim sql As String = strSelect.ToString
        paramCollect.Add("@JimushoID", JimushoID)
        paramCollect.Add("@NaibuID", NaibuID)
        paramCollect.Add("@StartYmd", StartYmd)
        paramCollect.Add("@GyomuYmd", GyomuYmd)
        If con Is Nothing Then
            ' GetJigyoHokenCommonDS is passed as a delegate for DacBase to obtain the DataSet to
            ' fill; when con is given, the query runs on the caller's connection and transaction.
            Return ExecSelect(sql, paramCollect, AddressOf GetJigyoHokenCommonDS, DataVersion)
        Else
            Return ExecSelect(con, trans, sql, paramCollect, AddressOf GetJigyoHokenCommonDS, DataVersion)
        End If
    End Function

#End Region

#Region "DataSet定義"

    ''' <summary>
    ''' 情報取得DS定義
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetJigyoHokenCommonDS() As DataSet
        ' Unlike the history classes, this builds an untyped DataSet holding one empty table named
        ' NkyJigyoshoTbl and leaves CaseSensitive at its default of False.
        Dim ds As New DataSet
        ds.Tables.Add("NkyJigyoshoTbl")

        Return ds
    End Function

#End Region
End Class

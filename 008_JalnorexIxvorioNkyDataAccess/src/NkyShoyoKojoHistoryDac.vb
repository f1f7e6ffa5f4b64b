' Data access for the M_NkyShoyoKojo table, keyed by office ID, NaibuID and a validity period
' bounded by StartYmd and EndYmd. SelectInfo and DeleteInfo both use the same rule: a row matches
' when the given date falls inside its period. Reading then deleting with the same date therefore
' reaches the same set of rows. InsertInfo writes each row of a supplied dataset with its own
' INSERT. Each method uses the passed connection and transaction when one is given, so a delete
' and the inserts after it can share one transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' Implements the history form of the DAC interface, whose select and delete take a reference date
''' in addition to office ID and NaibuID.
''' </summary>
Public Class NkyShoyoKojoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' データセットID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            'データセット取得関数を呼び出し
            Return "NkyShoyoKojoData"
        End Get
    End Property

    ''' <summary>
    ''' Returns the rows whose validity period contains StartYmd, ordered by KoumokuKbn and then
    ''' KoumokuID.
    ''' </summary>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        Dim params As New ParameterCollection()
        Dim sql As New StringBuilder

        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,KojoHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShoyoKojo ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID)")
        ' Bounds are inclusive on both ends. For a row with StartYmd 20230401 and EndYmd 20240331,
        ' the dates 20230401, 20231001 and 20240331 all match, and 20240401 does not.
        sql.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        sql.Append("  ORDER BY KoumokuKbn,KoumokuID")

        Dim strSql As String = sql.ToString()

        'バインド変数の設定
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@StartYmd", StartYmd)


        ' Without a connection the base class runs the query on its own. Otherwise it runs on the
        ' caller's connection and transaction. GetShoyoKojo is passed in as the builder of the
        ' case-sensitive dataset the results go into.
        If con Is Nothing Then
            Return Me.ExecSelect(strSql, params, AddressOf Me.GetShoyoKojo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql, params, AddressOf Me.GetShoyoKojo, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' Removes every row for the office and NaibuID whose period covers StartYmd, and returns the
    ''' count reported by ExecDelete.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim params As New ParameterCollection()
        Dim cmdStr As String = ""

        cmdStr += "DELETE FROM M_NkyShoyoKojo "
        ' Same predicate as SelectInfo, so the set of rows deleted for a date equals the set
        ' selected for it.
        cmdStr += "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND @StartYmd BETWEEN StartYmd AND EndYmd"

        'バインド変数の設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        params.Add("@StartYmd", StartYmd)

        If con Is Nothing Then
            Return Me.ExecDelete(cmdStr, params, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, cmdStr, params, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' The dataset must contain a table named M_NkyShoyoKojo. Every row in it is inserted, so
    ''' callers clear old rows first (for example through DeleteInfo) when replacing a period.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        Dim params As New ParameterCollection()
        Dim sql As New StringBuilder

        sql.Append("INSERT INTO M_NkyShoyoKojo ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KeisanShikiUseFlg ")
        sql.Append("           ,KeisanLevel ")
        sql.Append("           ,KojoHasuShori ")
        sql.Append("           ,HyojiJunjo ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@KoumokuKbn ")
        sql.Append("           ,@KoumokuID ")
        sql.Append("           ,@StartYmd ")
        sql.Append("           ,@EndYmd ")
        sql.Append("           ,@KoumokuName ")
        sql.Append("           ,@KoumokuUseFlg ")
        sql.Append("           ,@KoumokuZokuseiCode ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@KeisanShikiUseFlg ")
        sql.Append("           ,@KeisanLevel ")
        sql.Append("           ,@KojoHasuShori ")
        sql.Append("           ,@HyojiJunjo ")
        sql.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime comes from the database clock at execution time, not from the row.
        ' RowVersion is absent from the column list and is left to the table.
        sql.Append(",GETDATE()) ")

        Dim strSql As String = sql.ToString()

        'バインド変数の設定
        params.Add("@JimushoID")
        params.Add("@NaibuID")
        params.Add("@KoumokuKbn")
        params.Add("@KoumokuID")
        params.Add("@StartYmd")
        params.Add("@EndYmd")
        params.Add("@KoumokuName")
        params.Add("@KoumokuUseFlg")
        params.Add("@KoumokuZokuseiCode")
        params.Add("@TitlePrintKbn")
        params.Add("@KeisanShikiUseFlg")
        params.Add("@KeisanLevel")
        params.Add("@KojoHasuShori")
        params.Add("@HyojiJunjo")
        params.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0

        ' One INSERT runs per row. An empty table runs none and returns 0.
        For Each row As DataRow In ds.Tables("M_NkyShoyoKojo").Rows
            'バインド変数へデータを設定
            params("@JimushoID").Value = row("JimushoID")
            params("@NaibuID").Value = row("NaibuID")
            params("@KoumokuKbn").Value = row("KoumokuKbn")
            params("@KoumokuID").Value = row("KoumokuID")
            params("@StartYmd").Value = row("StartYmd")
            params("@EndYmd").Value = row("EndYmd")
            params("@KoumokuName").Value = row("KoumokuName")
            params("@KoumokuUseFlg").Value = row("KoumokuUseFlg")
            params("@KoumokuZokuseiCode").Value = row("KoumokuZokuseiCode")
            params("@TitlePrintKbn").Value = row("TitlePrintKbn")
            params("@KeisanShikiUseFlg").Value = row("KeisanShikiUseFlg")
            params("@KeisanLevel").Value = row("KeisanLevel")
            params("@KojoHasuShori").Value = row("KojoHasuShori")
            params("@HyojiJunjo").Value = row("HyojiJunjo")
            ' The caller's UserID is stamped on every row and overrides any LastUpdateUserID
            ' already in the dataset. It defaults to an empty string when omitted.
            params("@LastUpdateUserID").Value = UserID

            If con Is Nothing Then
                cnt += Me.ExecInsert(strSql, params, DataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, strSql, params, DataVersion)
            End If
        Next

        ' Sum of the counts returned by each ExecInsert call. Three rows that each insert one
        ' record give 3.
        Return cnt

    End Function

    ''' <summary>
    ''' データセット取得処理
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetShoyoKojo() As DataSet
        'データセットの取得
        Dim dsResult As New NkyShoyoKojoData

        'データセットに大文字／小文字の区別を行うようにする
        dsResult.CaseSensitive = True

        Return dsResult
    End Function

End Class

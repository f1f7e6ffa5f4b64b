' Reads, deletes and inserts the rows of M_NkyKyuyoKintai for one JimushoID and NaibuID, limited
' to the rows whose StartYmd–EndYmd range contains a given date. SelectInfo and DeleteInfo use the
' same date condition, so for the same arguments the delete removes the rows the select would
' return. InsertInfo writes back every row of a DataSet's M_NkyKyuyoKintai table with its own
' INSERT statement. Every public method either calls the DacBase overload that takes no
' connection, or passes the caller's con and trans through when con is given, so several calls can
' share one connection and transaction.
#Region " Imports "

Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

#End Region

''' -----------------------------------------------------------------------------
''' Namespace: Nky.DataAccess
''' Class	   : NkyKyuyoKintaiHistoryDac
''' -----------------------------------------------------------------------------
''' <summary>
''' 給与計算項目マスター勤怠項目（履歴）のデータアクセスオブジェクト
''' </summary>
''' <remarks>使用箇所：Textファイル出力（給与）</remarks>
''' -----------------------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class NkyKyuyoKintaiHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

#Region " プロパティ "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' データ型ID
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' The returned name is the typed DataSet class that GetNkyKyuyoKintai creates, so code
            ' working through INkyHistoryDac can tell what SelectInfo returns.
            Return "NkyKyuyoKintaiData"
        End Get
    End Property

#End Region

#Region " SelectInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="StartYmd">操作日付</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' -----------------------------------------------------------------------------
    Public Function SelectInfo(ByVal jimushoID As String, ByVal NaibuID As Integer _
           , ByVal StartYmd As String _
           , Optional ByVal con As SqlConnection = Nothing _
           , Optional ByVal trans As SqlTransaction = Nothing _
           , Optional ByVal DataVersion As Integer = 0 _
           ) As DataSet Implements INkyHistoryDac.SelectInfo

        ' The parameter collection is filled after the SQL text is built; the names added below
        ' must match the placeholders in the WHERE clause exactly.
        Dim prms As New ParameterCollection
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
        sql.Append("      ,KintaiInputKbn ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoKintai ")
        ' BETWEEN includes both ends, so a date equal to a row's StartYmd or its EndYmd both
        ' select that row. The string argument is compared with the column values as SQL Server
        ' converts them. If no period covers the date, the result has no rows.
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")
        ' Rows come back grouped by KoumokuKbn and then by KoumokuID, which is the order the
        ' output code sees them in.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")

        ' プレースホルダー設定
        prms.Add("@JimushoID", jimushoID)
        ' The argument named StartYmd is bound to @GyomuYmd, the placeholder used in the date
        ' test, not to the StartYmd column.
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuYmd", StartYmd)

        ' With no connection the base class runs the query on its own terms. With a connection,
        ' trans is passed along unchanged, and it may be Nothing.
        If con Is Nothing Then
            ' The AddressOf delegate gives ExecSelect the empty NkyKyuyoKintaiData to fill.
            ' DataVersion is passed through untouched and defaults to 0.
            Return Me.ExecSelect(sql.ToString(), prms, AddressOf GetNkyKyuyoKintai, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql.ToString(), prms, AddressOf GetNkyKyuyoKintai, DataVersion)
        End If

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 取得（戻り：DataSet）
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Function GetNkyKyuyoKintai() As DataSet

        Dim ds As New NkyKyuyoKintaiData
        ' Makes string comparisons inside the DataSet case-sensitive (Select, filters and unique
        ' constraints), so two keys that differ only in letter case stay distinct rows.
        ds.CaseSensitive = True
        Return ds

    End Function

#End Region

#Region " DeleteInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <returns>影響件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , ByVal StartYmd As String _
                               , Optional ByVal con As SqlConnection = Nothing _
                               , Optional ByVal trans As SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim prms As New ParameterCollection
        Dim sql As String = ""

        sql &= "DELETE FROM M_NkyKyuyoKintai "
        ' This is the same period condition as SelectInfo, so rows of other periods for the same
        ' JimushoID and NaibuID are kept.
        sql &= "WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) "

        ' プレースホルダ
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@GyomuYmd", StartYmd)

        If con Is Nothing Then
            ' The affected-row count from ExecDelete is returned as is.
            Return Me.ExecDelete(sql, prms, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, sql, prms, DataVersion)
        End If

    End Function

#End Region

#Region " InsertInfo "

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <returns>影響件数</returns>
    ''' -----------------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As DataSet _
                           , Optional ByVal con As SqlConnection = Nothing _
                           , Optional ByVal trans As SqlTransaction = Nothing _
                           , Optional ByVal DataVersion As Integer = 0 _
                           , Optional ByVal UserID As String = "" _
                           ) As Integer Implements INkyHistoryDac.InsertInfo

        Dim prms As New ParameterCollection
        Dim sql As String = ""

        Dim sql2 As New StringBuilder
        ' RowVersion is not in the column list, so this statement never supplies a value for it.
        sql2.Append("INSERT INTO M_NkyKyuyoKintai ")
        sql2.Append("           (JimushoID ")
        sql2.Append("           ,NaibuID ")
        sql2.Append("           ,KoumokuKbn ")
        sql2.Append("           ,KoumokuID ")
        sql2.Append("           ,StartYmd ")
        sql2.Append("           ,EndYmd ")
        sql2.Append("           ,KoumokuName ")
        sql2.Append("           ,KoumokuUseFlg ")
        sql2.Append("           ,KoumokuZokuseiCode ")
        sql2.Append("           ,KintaiInputKbn ")
        sql2.Append("           ,KagenKbn ")
        sql2.Append("           ,TitlePrintKbn ")
        sql2.Append("           ,KeisanShikiUseFlg ")
        sql2.Append("           ,KeisanLevel ")
        sql2.Append("           ,HyojiJunjo ")
        sql2.Append("           ,LastUpdateUserID ")
        sql2.Append("           ,LastUpdateTime) ")
        sql2.Append("     VALUES ")
        sql2.Append("           (@JimushoID ")
        sql2.Append("           ,@NaibuID ")
        sql2.Append("           ,@KoumokuKbn ")
        sql2.Append("           ,@KoumokuID ")
        sql2.Append("           ,@StartYmd ")
        sql2.Append("           ,@EndYmd ")
        sql2.Append("           ,@KoumokuName ")
        sql2.Append("           ,@KoumokuUseFlg ")
        sql2.Append("           ,@KoumokuZokuseiCode ")
        sql2.Append("           ,@KintaiInputKbn ")
        sql2.Append("           ,@KagenKbn ")
        sql2.Append("           ,@TitlePrintKbn ")
        sql2.Append("           ,@KeisanShikiUseFlg ")
        sql2.Append("           ,@KeisanLevel ")
        sql2.Append("           ,@HyojiJunjo ")
        sql2.Append("           ,@LastUpdateUserID ")
        ' LastUpdateTime is taken from the database server's GETDATE(), so any LastUpdateTime
        ' value in the incoming rows is ignored.
        sql2.Append("           ,GETDATE()) ")

        sql = sql2.ToString

        ' プレースホルダ
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@KoumokuKbn")
        prms.Add("@KoumokuID")
        prms.Add("@StartYmd")
        prms.Add("@EndYmd")
        prms.Add("@KoumokuName")
        prms.Add("@KoumokuUseFlg")
        prms.Add("@KoumokuZokuseiCode")
        prms.Add("@KintaiInputKbn")
        prms.Add("@KagenKbn")
        prms.Add("@TitlePrintKbn")
        prms.Add("@KeisanShikiUseFlg")
        prms.Add("@KeisanLevel")
        prms.Add("@HyojiJunjo")
        prms.Add("@LastUpdateUserID")

        Dim cnt As Integer = 0
        ' Every row in the table is sent, whatever its RowState. If the DataSet has no table by
        ' this name, Tables returns Nothing and reading Rows throws. An empty table runs no SQL
        ' and returns 0.
        For Each dr As DataRow In ds.Tables("M_NkyKyuyoKintai").Rows

            ' Column values are copied from the row unchanged, so whatever the row holds, DBNull
            ' included, goes to the parameter.
            prms.Items("@JimushoID").Value = dr("JimushoID")
            prms.Items("@NaibuID").Value = dr("NaibuID")
            prms.Items("@KoumokuKbn").Value = dr("KoumokuKbn")
            prms.Items("@KoumokuID").Value = dr("KoumokuID")
            prms.Items("@StartYmd").Value = dr("StartYmd")
            prms.Items("@EndYmd").Value = dr("EndYmd")
            prms.Items("@KoumokuName").Value = dr("KoumokuName")
            prms.Items("@KoumokuUseFlg").Value = dr("KoumokuUseFlg")
            prms.Items("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            prms.Items("@KintaiInputKbn").Value = dr("KintaiInputKbn")
            prms.Items("@KagenKbn").Value = dr("KagenKbn")
            prms.Items("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            prms.Items("@KeisanShikiUseFlg").Value = dr("KeisanShikiUseFlg")
            prms.Items("@KeisanLevel").Value = dr("KeisanLevel")
            prms.Items("@HyojiJunjo").Value = dr("HyojiJunjo")
            ' The same UserID is stamped on every row. If it is omitted, the default empty string
            ' is written.
            prms.Items("@LastUpdateUserID").Value = UserID

            ' Each row is its own ExecInsert call on the path chosen by con. With con and trans
            ' given, all rows go through the caller's transaction.
            If con Is Nothing Then
                cnt += Me.ExecInsert(sql, prms, DataVersion)
            Else
                cnt += Me.ExecInsert(con, trans, sql, prms, DataVersion)
            End If

        Next

        ' The sum of the per-row counts; for example, three rows that each report 1 return 3.
        Return cnt

    End Function

#End Region

End Class

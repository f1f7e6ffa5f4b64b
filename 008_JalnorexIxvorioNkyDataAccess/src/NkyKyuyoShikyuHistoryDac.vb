' Reads, deletes and inserts dated rows of M_NkyKyuyoShikyu for one JimushoID and NaibuID pair,
' using the DacBase execution helpers. SelectInfo and DeleteInfo choose rows by whether a given
' StartYmd falls inside each row's StartYmd–EndYmd period. Both therefore act on the versions in
' force on that day, not on an exact start key. InsertInfo writes the rows of the caller's dataset
' one INSERT at a time, with hand-written SQL and one reused parameter collection. When a
' connection and transaction are supplied, every public method passes them through. Otherwise it
' calls the ExecSelect, ExecDelete or ExecInsert overload that takes no connection.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.AsyncDataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与支給額マスタデータアクセスオブジェクト
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKyuyoShikyuHistoryDac : Inherits DacBase : Implements INkyHistoryDac

    ''' <summary>
    ''' The returned id matches the NkyKyuyoShikyuData type that GetNkyKyuyoShikyu creates for
    ''' SelectInfo's results.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            Return "NkyKyuyoShikyuData"
        End Get
    End Property

    ''' <summary>
    ''' 給与支給額ヒストリーデータの取得処理を行います。<br/>
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="StartYmd"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo

        ' All three inputs are bound as parameters and never concatenated into the SQL, so the
        ' statement text is identical on every call.
        Dim param As New ParameterCollection
        Dim sql As New Text.StringBuilder
        ' The columns are listed explicitly, so a column added to the table is not read until it
        ' is added here as well; RowVersion is read here but InsertInfo never writes it.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,KazeiKbn ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,ZangyouFushurouKbn ")
        sql.Append("      ,ZangyouTankaKbn ")
        sql.Append("      ,FushurouTankaKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanTableUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyKyuyoShikyu ")
        sql.Append("  WHERE  (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        ' BETWEEN is inclusive at both ends: a row whose period runs from A to B matches when A <=
        ' @StartYmd <= B, so asking for exactly A or exactly B still returns it. If two periods of
        ' the same KoumokuKbn and KoumokuID both cover the day, both rows come back.
        sql.Append("  AND @StartYmd BETWEEN StartYmd AND EndYmd ")
        ' Sorting by KoumokuKbn, then KoumokuID, gives callers a stable item order within the
        ' selected period.
        sql.Append(" ORDER BY KoumokuKbn, KoumokuID ")
        Dim txt As String = sql.ToString

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)

        ' With a connection, the caller's connection and transaction are handed on so the query
        ' can run inside that transaction.
        If con Is Nothing Then
            ' GetNkyKyuyoShikyu is passed as a factory, and each call to it creates a new dataset,
            ' so results are never shared between calls.
            Return ExecSelect(txt, param, AddressOf GetNkyKyuyoShikyu, DataVersion)
        Else
            Return ExecSelect(con, trans, txt, param, AddressOf GetNkyKyuyoShikyu, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' CaseSensitive = True makes string comparisons in filters, sorts and lookups on the returned
    ''' dataset distinguish upper and lower case.
    ''' </summary>
    Private Function GetNkyKyuyoShikyu() As DataSet
        Dim ds As New NkyKyuyoShikyuData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' 給与支給額ヒストリーデータの削除処理を行います。
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="StartYmd"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo

        Dim param As New ParameterCollection
        Dim sql As String = ""
        sql += "DELETE FROM M_NkyKyuyoShikyu "
        sql += "WHERE "
        ' Uses the same period rule as SelectInfo, so it removes every item's row whose period
        ' contains StartYmd, not only rows that start on that day; a StartYmd outside every period
        ' matches no rows.
        sql += "(JimushoID = @JimushoID) AND (NaibuID = @NaibuID) AND @StartYmd BETWEEN StartYmd AND EndYmd"


        '削除対象のキーをパラメータに設定
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@StartYmd", StartYmd)

        ' As in SelectInfo, a supplied connection and transaction let the delete join the caller's
        ' transaction.
        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 給与支給額ヒストリーデータの登録処理を行います。
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="UserID"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo

        ' パラメータクラスの設定
        Dim cmn As New ParameterCollection
        ' LastUpdateTime takes GETDATE() from the database server rather than a value from the
        ' row, and RowVersion does not appear in the column list.
        Dim sql As New Text.StringBuilder
        sql.Append("INSERT INTO M_NkyKyuyoShikyu ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KagenKbn ")
        sql.Append("           ,KazeiKbn ")
        sql.Append("           ,KoteiHendouKbn ")
        sql.Append("           ,KoteigakuHendouKbn ")
        sql.Append("           ,ChinginShukeiKbn ")
        sql.Append("           ,HoushuShukeiKbn ")
        sql.Append("           ,ZangyouFushurouKbn ")
        sql.Append("           ,ZangyouTankaKbn ")
        sql.Append("           ,FushurouTankaKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KeisanShikiUseFlg ")
        sql.Append("           ,KeisanTableUseFlg ")
        sql.Append("           ,KeisanLevel ")
        sql.Append("           ,ShikyuHasuShori ")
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
        sql.Append("           ,@KagenKbn ")
        sql.Append("           ,@KazeiKbn ")
        sql.Append("           ,@KoteiHendouKbn ")
        sql.Append("           ,@KoteigakuHendouKbn ")
        sql.Append("           ,@ChinginShukeiKbn ")
        sql.Append("           ,@HoushuShukeiKbn ")
        sql.Append("           ,@ZangyouFushurouKbn ")
        sql.Append("           ,@ZangyouTankaKbn ")
        sql.Append("           ,@FushurouTankaKbn ")
        sql.Append("           ,@TitlePrintKbn ")
        sql.Append("           ,@KeisanShikiUseFlg ")
        sql.Append("           ,@KeisanTableUseFlg ")
        sql.Append("           ,@KeisanLevel ")
        sql.Append("           ,@ShikyuHasuShori ")
        sql.Append("           ,@HyojiJunjo ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")
        Dim txt As String = sql.ToString

        ' Each parameter is created once by name only, and its value is overwritten for every row
        ' below, so one collection serves the whole loop; every @name in the SQL text needs a
        ' matching entry here.
        With cmn
            .Add("@JimushoID") : .Add("@NaibuID") : .Add("@KoumokuKbn") : .Add("@KoumokuID") : .Add("@StartYmd")
            .Add("@EndYmd") : .Add("@KoumokuName") : .Add("@KoumokuUseFlg") : .Add("@KoumokuZokuseiCode") : .Add("@KagenKbn") : .Add("@KazeiKbn")
            .Add("@KoteiHendouKbn") : .Add("@KoteigakuHendouKbn") : .Add("@ChinginShukeiKbn") : .Add("@HoushuShukeiKbn") : .Add("@ZangyouFushurouKbn")
            .Add("@ZangyouTankaKbn") : .Add("@FushurouTankaKbn") : .Add("@TitlePrintKbn") : .Add("@KeisanShikiUseFlg") : .Add("@KeisanTableUseFlg")
            .Add("@KeisanLevel") : .Add("@ShikyuHasuShori") : .Add("@HyojiJunjo") : .Add("@LastUpdateUserID")
        End With

        Dim Cnt As Integer
        Cnt = 0

        ' Every row in the M_NkyKyuyoShikyu table is inserted, whatever its RowState. A dataset
        ' without that table makes ds.Tables return Nothing, and the loop fails before any insert.
        ' An empty table inserts nothing and returns 0.
        For Each Row As DataRow In ds.Tables("M_NkyKyuyoShikyu").Rows
            With cmn
                ' Values are copied from the row with no conversion, so each one must already suit
                ' its target column.
                .Items("@JimushoID").Value = Row("JimushoID")
                .Items("@NaibuID").Value = Row("NaibuID")
                .Items("@KoumokuKbn").Value = Row("KoumokuKbn")
                .Items("@KoumokuID").Value = Row("KoumokuID")
                .Items("@StartYmd").Value = Row("StartYmd")
                .Items("@EndYmd").Value = Row("EndYmd")
                .Items("@KoumokuName").Value = Row("KoumokuName")
                .Items("@KoumokuUseFlg").Value = Row("KoumokuUseFlg")
                .Items("@KoumokuZokuseiCode").Value = Row("KoumokuZokuseiCode")
                .Items("@KagenKbn").Value = Row("KagenKbn")
                .Items("@KazeiKbn").Value = Row("KazeiKbn")
                .Items("@KoteiHendouKbn").Value = Row("KoteiHendouKbn")
                .Items("@KoteigakuHendouKbn").Value = Row("KoteigakuHendouKbn")
                .Items("@ChinginShukeiKbn").Value = Row("ChinginShukeiKbn")
                .Items("@HoushuShukeiKbn").Value = Row("HoushuShukeiKbn")
                .Items("@ZangyouFushurouKbn").Value = Row("ZangyouFushurouKbn")
                .Items("@ZangyouTankaKbn").Value = Row("ZangyouTankaKbn")
                .Items("@FushurouTankaKbn").Value = Row("FushurouTankaKbn")
                .Items("@TitlePrintKbn").Value = Row("TitlePrintKbn")
                .Items("@KeisanShikiUseFlg").Value = Row("KeisanShikiUseFlg")
                .Items("@KeisanTableUseFlg").Value = Row("KeisanTableUseFlg")
                .Items("@KeisanLevel").Value = Row("KeisanLevel")
                .Items("@ShikyuHasuShori").Value = Row("ShikyuHasuShori")
                .Items("@HyojiJunjo").Value = Row("HyojiJunjo")
                ' The user comes from the argument, not from the row, so every row inserted by one
                ' call carries the same LastUpdateUserID.
                .Items("@LastUpdateUserID").Value = UserID
            End With

            ' Each row is sent as its own statement. With con and trans supplied, all of them run
            ' in the caller's transaction, so the caller decides what happens to earlier rows when
            ' a later one fails.
            If con Is Nothing Then
                Cnt = Cnt + ExecInsert(txt, cmn, DataVersion)
            Else
                Cnt = Cnt + ExecInsert(con, trans, txt, cmn, DataVersion)
            End If
        Next

        ' Cnt is the sum of the ExecInsert return values; for example, three rows each reported as
        ' 1 give 3.
        Return Cnt

    End Function

End Class

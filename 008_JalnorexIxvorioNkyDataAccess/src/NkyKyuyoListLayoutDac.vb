''' <summary>
''' Maintains the rows of M_NkyKyuyoListLayout for one JimushoID and NaibuID pair, and can also read
''' template rows from M_NkyKyuyoListLayoutGenpon. SelectInfo and SelectInfoToGenpon both create
''' their result through GetNkyKyuyoListLayout, so the rows have the same typed shape.
''' SelectInfoToGenpon writes the caller's NaibuID into every template row, so its result can go
''' straight to InsertInfo to seed that NaibuID. InsertInfo runs one parameterized INSERT per row
''' and adds up the counts. Every method takes an optional connection and transaction, and uses them
''' when a connection is given, so DeleteInfo and InsertInfo can share one caller-held transaction.
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.2.0")> _
Public Class NkyKyuyoListLayoutDac : Inherits Framework.DataAccess.DacBase : Implements INkyDac
#Region "コンストラクタ"
    Public Sub New()
    End Sub
#End Region

#Region "プロパティ"

    ''' <summary>
    ''' データセットＩＤ取得
    ''' </summary>
    ''' <value>データセットＩＤ</value>
    ''' <returns>データセットＩＤ</returns>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' This ID is the name of the typed dataset class that GetNkyKyuyoListLayout creates
            ' for both select methods.
            Return "NkyKyuyoListLayoutData"
        End Get
    End Property

#End Region

#Region "給与一覧項目レイアウトを取得する"
    ''' <summary>
    ''' 給与一覧項目レイアウトを取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>給与一覧項目レイアウト情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0 _
                               ) As System.Data.DataSet Implements INkyDac.SelectInfo
        Dim strSql As New System.Text.StringBuilder
        ' These are the columns InsertInfo writes, plus RowVersion, which InsertInfo does not
        ' supply.
        strSql.Append("SELECT JimushoID ")
        strSql.Append("     , NaibuID ")
        strSql.Append("     , ListLayoutID ")
        strSql.Append("     , StartYmd ")
        strSql.Append("     , EndYmd ")
        strSql.Append("     , KoumokuKbn ")
        strSql.Append("     , KoumokuID ")
        strSql.Append("     , ConnectionKbn ")
        strSql.Append("     , OutputRowNumber ")
        strSql.Append("     , TitleName ")
        strSql.Append("     , NamePosisionKbn ")
        strSql.Append("     , DataPosisionKbn ")
        strSql.Append("     , AmiKbn ")
        strSql.Append("     , RowVersion ")
        strSql.Append("     , LastUpdateUserID ")
        strSql.Append("     , LastUpdateTime ")
        strSql.Append("  FROM M_NkyKyuyoListLayout ")
        ' There is no ORDER BY, so the server decides the row order; a caller that needs rows in
        ' OutputRowNumber or ListLayoutID order must sort them itself.
        strSql.Append(" WHERE JimushoID = @JimushoID ")
        strSql.Append("   AND NaibuID = @NaibuID ")

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        dpc.Add("@JimushoID", jimushoID)
        dpc.Add("@NaibuID", naibuID)

        ' Without a connection the overload without one is used; with one, the caller's connection
        ' and transaction are used and trans is ignored when con is Nothing.
        If con Is Nothing Then
            Return ExecSelect(strSql.ToString, dpc, AddressOf GetNkyKyuyoListLayout, dataVersion)
        Else
            Return ExecSelect(con, trans, strSql.ToString, dpc, AddressOf GetNkyKyuyoListLayout, dataVersion)
        End If
    End Function
#End Region

#Region "給与一覧項目レイアウト(原本)を取得する"
    ''' <summary>
    ''' 給与一覧項目レイアウト(原本)を取得する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>給与一覧項目レイアウト情報</returns>
    ''' <remarks></remarks>
    Public Function SelectInfoToGenpon(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0 _
                               ) As System.Data.DataSet
        Dim strSql As New System.Text.StringBuilder
        strSql.Append("SELECT JimushoID ")
        ' The template table is not filtered by NaibuID, so the caller's naibuID is returned as a
        ' constant column on every row; naibuID 5, for example, puts 5 in every row's NaibuID.
        strSql.Append("     , @NaibuID AS NaibuID ")
        strSql.Append("     , ListLayoutID ")
        strSql.Append("     , StartYmd ")
        strSql.Append("     , EndYmd ")
        strSql.Append("     , KoumokuKbn ")
        strSql.Append("     , KoumokuID ")
        strSql.Append("     , ConnectionKbn ")
        strSql.Append("     , OutputRowNumber ")
        strSql.Append("     , TitleName ")
        strSql.Append("     , NamePosisionKbn ")
        strSql.Append("     , DataPosisionKbn ")
        strSql.Append("     , AmiKbn ")
        strSql.Append("     , RowVersion ")
        strSql.Append("     , LastUpdateUserID ")
        strSql.Append("     , LastUpdateTime ")
        strSql.Append("  FROM M_NkyKyuyoListLayoutGenpon ")
        ' JimushoID is the only filter, so every template row for the office is returned, whatever
        ' NaibuID was passed.
        strSql.Append(" WHERE JimushoID = @JimushoID ")

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        dpc.Add("@JimushoID", jimushoID)
        ' @NaibuID must still be bound even though WHERE does not use it, because the SELECT list
        ' refers to it.
        dpc.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            ' The same factory as SelectInfo is used, so template rows have the same typed shape
            ' as live rows and fit InsertInfo, which reads the M_NkyKyuyoListLayout table.
            Return ExecSelect(strSql.ToString, dpc, AddressOf GetNkyKyuyoListLayout, dataVersion)
        Else
            Return ExecSelect(con, trans, strSql.ToString, dpc, AddressOf GetNkyKyuyoListLayout, dataVersion)
        End If
    End Function
#End Region

#Region "給与一覧項目レイアウトを削除する"
    ''' <summary>
    ''' 給与一覧項目レイアウトを削除する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>削除件数</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                                Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal dataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo
        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        dpc.Add("@JimushoID", jimushoID)
        dpc.Add("@NaibuID", naibuID)

        ' Every row for the pair is deleted; the return value is the number of rows removed, zero
        ' when none existed.
        If con Is Nothing Then
            Return ExecDelete("DELETE FROM M_NkyKyuyoListLayout WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID", _
                              dpc, dataVersion)
        Else
            Return ExecDelete(con, trans, _
                              "DELETE FROM M_NkyKyuyoListLayout WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID", _
                              dpc, dataVersion)
        End If
    End Function
#End Region

#Region "給与一覧項目レイアウトを追加する"
    ''' <summary>
    ''' 給与一覧項目レイアウトを追加する
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">コネクションオブジェクト</param>
    ''' <param name="trans">トランザクションオブジェクト</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ユーザーID</param>
    ''' <returns>登録件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userID As String = "" _
                               ) As Integer Implements INkyDac.InsertInfo
        '  ｓｑｌ文作成
        Dim sql As New System.Text.StringBuilder

        ' RowVersion is not in the column list, so this statement never supplies it.
        sql.Append("INSERT INTO M_NkyKyuyoListLayout ")
        sql.Append("           (JimushoID ")
        sql.Append("          , NaibuID ")
        sql.Append("          , ListLayoutID ")
        sql.Append("          , StartYmd ")
        sql.Append("          , EndYmd ")
        sql.Append("          , KoumokuKbn ")
        sql.Append("          , KoumokuID ")
        sql.Append("          , ConnectionKbn ")
        sql.Append("          , OutputRowNumber ")
        sql.Append("          , TitleName ")
        sql.Append("          , NamePosisionKbn ")
        sql.Append("          , DataPosisionKbn ")
        sql.Append("          , AmiKbn ")
        sql.Append("          , LastUpdateUserID ")
        sql.Append("          , LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("          , @NaibuID ")
        sql.Append("          , @ListLayoutID ")
        sql.Append("          , @StartYmd ")
        sql.Append("          , @EndYmd ")
        sql.Append("          , @KoumokuKbn ")
        sql.Append("          , @KoumokuID ")
        sql.Append("          , @ConnectionKbn ")
        sql.Append("          , @OutputRowNumber ")
        sql.Append("          , @TitleName ")
        sql.Append("          , @NamePosisionKbn ")
        sql.Append("          , @DataPosisionKbn ")
        sql.Append("          , @AmiKbn ")
        sql.Append("          , @LastUpdateUserID ")
        ' LastUpdateTime comes from the server's GETDATE(), so any LastUpdateTime value in the
        ' dataset rows is ignored.
        sql.Append("          , GETDATE()) ")

        ' パラメータ情報
        Dim dpc As New DacBase.ParameterCollection
        ' The parameters are declared once without values and are refilled for each row, so their
        ' names must match the @ placeholders in the SQL above.
        dpc.Add("@JimushoID")
        dpc.Add("@NaibuID")
        dpc.Add("@ListLayoutID")
        dpc.Add("@StartYmd")
        dpc.Add("@EndYmd")
        dpc.Add("@KoumokuKbn")
        dpc.Add("@KoumokuID")
        dpc.Add("@ConnectionKbn")
        dpc.Add("@OutputRowNumber")
        dpc.Add("@TitleName")
        dpc.Add("@NamePosisionKbn")
        dpc.Add("@DataPosisionKbn")
        dpc.Add("@AmiKbn")
        dpc.Add("@LastUpdateUserID")

        ' This running total of ExecInsert results becomes the return value.
        Dim cnt As Integer = 0

        Dim dr As DataRow

        ' Every row in the M_NkyKyuyoListLayout table of ds is inserted, whatever its RowState;
        ' the table must exist under that exact name.
        For Each dr In ds.Tables("M_NkyKyuyoListLayout").Rows
            dpc.Items("@JimushoID").Value = dr("JimushoID")
            dpc.Items("@NaibuID").Value = dr("NaibuID")
            dpc.Items("@ListLayoutID").Value = dr("ListLayoutID")
            dpc.Items("@StartYmd").Value = dr("StartYmd")
            dpc.Items("@EndYmd").Value = dr("EndYmd")
            dpc.Items("@KoumokuKbn").Value = dr("KoumokuKbn")
            dpc.Items("@KoumokuID").Value = dr("KoumokuID")
            dpc.Items("@ConnectionKbn").Value = dr("ConnectionKbn")
            dpc.Items("@OutputRowNumber").Value = dr("OutputRowNumber")
            dpc.Items("@TitleName").Value = dr("TitleName")
            dpc.Items("@NamePosisionKbn").Value = dr("NamePosisionKbn")
            dpc.Items("@DataPosisionKbn").Value = dr("DataPosisionKbn")
            dpc.Items("@AmiKbn").Value = dr("AmiKbn")
            ' The caller's userID, or an empty string by default, is written in place of the row's
            ' own LastUpdateUserID.
            dpc.Items("@LastUpdateUserID").Value = userID


            ' Each row is its own statement, so a failure partway through leaves the earlier rows
            ' inserted unless they share a transaction the caller rolls back.
            If con Is Nothing Then
                'Insert文実行
                cnt += ExecInsert(sql.ToString, dpc, dataVersion)
            Else
                'Insert文実行
                cnt += ExecInsert(con, trans, sql.ToString, dpc, dataVersion)
            End If
        Next

        ' The return value is the sum of the per-row counts, zero for an empty table.
        Return cnt
    End Function

#End Region

#Region "給与一覧項目レイアウトデータセットを生成する"
    ''' <summary>
    ''' 給与一覧項目レイアウトデータセット 
    ''' </summary>
    ''' <returns>給与一覧項目レイアウトデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetNkyKyuyoListLayout() As System.Data.DataSet
        'NkyKyuyoListLayoutDataクラスを返す
        Dim ds As New Nky.Data.NkyKyuyoListLayoutData
        ' Case-sensitive comparison applies to Select, filters and constraints on this dataset, so
        ' key values that differ only in case stay distinct.
        ds.CaseSensitive = True
        Return ds
    End Function
#End Region

End Class

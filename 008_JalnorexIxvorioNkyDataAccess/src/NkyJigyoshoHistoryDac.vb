' Date-scoped counterpart of the site-master Dac, used through INkyHistoryDac. Select and delete
' touch only the period rows of one client that cover a given date. Insert writes the dataset's
' rows one at a time with explicit parameters. Its TypeDataSetId and typed dataset match
' NkyJigyoshoDac, so results of both land in the same NkyJigyoshoData shape. With no connection
' each call runs on its own; with one, it joins the caller's transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
''' <summary>事業所マスタの履歴Dac</summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyJigyoshoHistoryDac
    Inherits DacBase
    Implements INkyHistoryDac

    ''' <summary>
    ''' データセットを取得または設定します。
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
        Get
            ' This is the same key NkyJigyoshoDac returns, so both Dacs map to one child dataset.
            Return "NkyJigyoshoData"
        End Get
    End Property

    ''' <summary>
    ''' 事業所マスタを検索します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID"></param>
    ''' <param name="GyomuYmd">起算日（必須）</param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>抽出したデータセット</returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal GyomuYmd As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet Implements INkyHistoryDac.SelectInfo
        ' パラメータ設定
        Dim prmCol As New DacBase.ParameterCollection

        ' The select reads the site table only, with no join to the rate master.
        Dim sql As New StringBuilder

        'SELECT文（本DacのテーブルのみSELECTする）
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,JigyoshoID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,JigyoshoCode ")
        sql.Append("      ,JigyoshoName ")
        sql.Append("      ,JigyoshoHyojiName ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyJigyosho ")
        sql.Append("WHERE (JimushoID = @JimushoID) ")
        sql.Append("AND (NaibuID = @NaibuID) ")
        ' BETWEEN includes both ends. With yyyyMMdd strings, a date equal to EndYmd still matches,
        ' and the following day does not.
        sql.Append("AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd) ")
        Dim strSQL As String = sql.ToString

        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        ' GyomuYmd is bound as given; this method neither checks nor reformats it.
        prmCol.Add("@GyomuYmd", GyomuYmd)

        ' SELECT文の実行
        If con Is Nothing Then
            ' 単一トランザクションのSELECT文
            Return Me.ExecSelect(strSQL, prmCol, AddressOf GetNkyJigyosho, DataVersion)
        Else
            ' 外部トランザクションのSELECT文
            Return Me.ExecSelect(con, trans, strSQL, prmCol, AddressOf GetNkyJigyosho, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' 事業所マスタに挿入します。
    ''' </summary>
    ''' <param name="ds">データセット</param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>追加件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo( _
        ByVal ds As DataSet, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0, _
        Optional ByVal UserId As String = "" _
        ) As Integer Implements INkyHistoryDac.InsertInfo
        ' パラメータの設定
        Dim prmCol As New DacBase.ParameterCollection
        ' SQL文の作成
        Dim sqlSb As New StringBuilder

        ' The column list leaves out RowVersion, and LastUpdateTime comes from the server's
        ' GETDATE() rather than from the row.
        sqlSb.Append("INSERT INTO M_NkyJigyosho ")
        sqlSb.Append("           (JimushoID ")
        sqlSb.Append("           ,NaibuID ")
        sqlSb.Append("           ,JigyoshoID ")
        sqlSb.Append("           ,StartYmd ")
        sqlSb.Append("           ,EndYmd ")
        sqlSb.Append("           ,JigyoshoCode ")
        sqlSb.Append("           ,JigyoshoName ")
        sqlSb.Append("           ,JigyoshoHyojiName ")
        sqlSb.Append("           ,LastUpdateUserID ")
        sqlSb.Append("           ,LastUpdateTime) ")
        sqlSb.Append("     VALUES ")
        sqlSb.Append("           (@JimushoID ")
        sqlSb.Append("           ,@NaibuID ")
        sqlSb.Append("           ,@JigyoshoID ")
        sqlSb.Append("           ,@StartYmd ")
        sqlSb.Append("           ,@EndYmd ")
        sqlSb.Append("           ,@JigyoshoCode ")
        sqlSb.Append("           ,@JigyoshoName ")
        sqlSb.Append("           ,@JigyoshoHyojiName ")
        sqlSb.Append("           ,@LastUpdateUserID ")
        ' Because the timestamp is set on the server, every row inserted in one call gets the
        ' server time at its own statement.
        sqlSb.Append("           ,GETDATE()) ")
        Dim strSQL As String = sqlSb.ToString
        ' The nine parameters are declared once without values and reused for every row; each pass
        ' of the loop overwrites all of them.
        prmCol.Add("@JimushoID")
        prmCol.Add("@NaibuID")
        prmCol.Add("@JigyoshoID")
        prmCol.Add("@StartYmd")
        prmCol.Add("@EndYmd")
        prmCol.Add("@JigyoshoCode")
        prmCol.Add("@JigyoshoName")
        prmCol.Add("@JigyoshoHyojiName")
        prmCol.Add("@LastUpdateUserID")


        'INSERT文の実行
        Dim recCnt As Integer = 0
        ' One INSERT runs per row of the M_NkyJigyosho table. The rows themselves are only read,
        ' unlike NkyJigyoshoDac.InsertInfo, which stamps them.
        For Each drw As DataRow In ds.Tables("M_NkyJigyosho").Rows
            ' パラメータ情報の設定
            prmCol.Item("@JimushoID").Value = drw("JimushoID")
            prmCol.Item("@NaibuID").Value = drw("NaibuID")
            prmCol.Item("@JigyoshoID").Value = drw("JigyoshoID")
            prmCol.Item("@StartYmd").Value = drw("StartYmd")
            prmCol.Item("@EndYmd").Value = drw("EndYmd")
            prmCol.Item("@JigyoshoCode").Value = drw("JigyoshoCode")
            prmCol.Item("@JigyoshoName").Value = drw("JigyoshoName")
            prmCol.Item("@JigyoshoHyojiName").Value = drw("JigyoshoHyojiName")
            ' The update user comes from the UserId argument, not from the row; when the argument
            ' is omitted it is the empty string.
            prmCol.Item("@LastUpdateUserID").Value = UserId
            ' The connection check is repeated for each row, so every statement of one call goes
            ' the same way, either standalone or inside the caller's transaction.
            If con Is Nothing Then
                ' 単一トランザクションのINSERT文
                recCnt += Me.ExecInsert(strSQL, prmCol, DataVersion)
            Else
                ' 外部トランザクションのINSERT文
                recCnt += Me.ExecInsert(con, trans, strSQL, prmCol, DataVersion)
            End If
        Next
        ' The return value is the sum of the per-row results. An empty table gives 0; three rows
        ' each returning 1 give 3.
        Return recCnt
    End Function

    ''' <summary>
    ''' 事業所マスタを削除します。
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">外部トランザクションのSqlConnection(省略可)</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction(省略可)</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal GyomuYmd As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyHistoryDac.DeleteInfo

        ' パラメータの設定
        Dim prmCol As New DacBase.ParameterCollection
        ' SQL文の設定
        Dim sql As String = ""

        ' Only periods covering GyomuYmd are removed; the client's other periods stay. This is
        ' unlike NkyJigyoshoDac.DeleteInfo, which takes no date.
        sql += "DELETE FROM M_NkyJigyosho "
        sql += "      WHERE (JimushoID = @JimushoID) "
        sql += "		AND (NaibuID = @NaibuID) "
        ' The same inclusive BETWEEN as in SelectInfo, so a select and a delete with the same date
        ' hit the same rows.
        sql += "       AND (@GyomuYmd  BETWEEN StartYmd AND EndYmd)"


        ' パラメータ情報の設定
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        prmCol.Add("@GyomuYmd", GyomuYmd)

        ' The ExecDelete result is returned directly as the count.
        If con Is Nothing Then
            ' 単一トランザクションのDELETE文
            Return MyBase.ExecDelete(sql, prmCol, DataVersion)
        Else
            ' 外部トランザクションのDELETE文
            Return MyBase.ExecDelete(con, trans, sql, prmCol, DataVersion)
        End If
    End Function

#Region "DataSet定義"
    ''' <summary>
    ''' 事業所マスタのデータセット取得
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <remarks></remarks>
    Private Function GetNkyJigyosho() As DataSet
        ' Gives ExecSelect a typed NkyJigyoshoData with case-sensitive comparisons, the same as
        ' NkyJigyoshoDac produces.
        Dim ds As New NkyJigyoshoData
        ds.CaseSensitive = True
        Return ds
    End Function

#End Region

End Class

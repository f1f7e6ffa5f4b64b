' Works on the M_NkyShainKanyuRireki table at the level of one employee, keyed by JimushoID and
' NaibuID, with every KanriID included unless a method filters on it. SelectInfo and
' SelectInfoOrderby fill an NkyShainKanyuRirekiData created by GetNkyShainKanyuRireki; the second
' narrows the result to one KanriID and a StartYmd window and returns it in a fixed order.
' InsertInfo runs one parameterized INSERT per DataSet row, and DeleteInfo clears all of the
' employee's rows. A caller that deletes and then inserts within one transaction therefore
' replaces the whole history. IsKoyoHokenTaisho counts matching rows joined with M_NkyHoken and
' turns that count into a Boolean.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess

<ClassVersion("1.0.0")>
Public Class NkyShainKanyuRirekiDac
    Inherits DacBase
    Implements INkyDac
#Region " 定数 "
    ''' <summary>
    ''' Data Access に実装される DataSet の型
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
        Get
            ' Returned through INkyDac; it names the typed DataSet class that
            ' GetNkyShainKanyuRireki builds.
            Return "NkyShainKanyuRirekiData"
        End Get
    End Property
#End Region

#Region "参照"
    ''' <summary>
    ''' 情報参照
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String _
                                  , ByVal NaibuID As Integer _
                                  , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                  , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                  , Optional ByVal DataVersion As Integer = 0 _
                                  ) As DataSet Implements INkyDac.SelectInfo
        ' No KanriID filter and no ORDER BY: all of the employee's history rows come back in an
        ' order SQL does not fix. SelectInfoOrderby is the variant that sorts.
        Dim prms As New ParameterCollection
        Dim strSQL As New System.Text.StringBuilder

        strSQL.Append("SELECT JimushoID ")
        strSQL.Append("      ,NaibuID ")
        strSQL.Append("      ,KanriID ")
        strSQL.Append("      ,HokenShubetsu ")
        strSQL.Append("      ,StartYmd ")
        strSQL.Append("      ,EndYmd ")
        strSQL.Append("      ,HihokenshaKbn ")
        strSQL.Append("      ,ShikakuShutokuKbn ")
        strSQL.Append("      ,RirekiUpdateKbn ")
        strSQL.Append("      ,MeisaiComment ")
        strSQL.Append("      ,ListComment ")
        strSQL.Append("      ,RowVersion ")
        strSQL.Append("      ,LastUpdateUserID ")
        strSQL.Append("      ,LastUpdateTime ")
        strSQL.Append("  FROM M_NkyShainKanyuRireki ")
        strSQL.Append("  WHERE JimushoID = @JimushoID ")
        strSQL.Append("     AND NaibuID = @NaibuID ")

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        'SQLの実行
        If (con Is Nothing) Then
            Return ExecSelect(strSQL.ToString, prms, AddressOf GetNkyShainKanyuRireki, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL.ToString, prms, AddressOf GetNkyShainKanyuRireki, DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Not declared on INkyDac, so callers must hold this class type to reach it.
    ''' </summary>
    Public Function SelectInfoOrderby(ByVal JimushoID As String _
                                      , ByVal NaibuID As Integer _
                                       , ByVal KanriID As Integer _
                                       , ByVal StartYmd As String _
                                      , ByVal EndYmd As String _
                                      , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                      , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                      , Optional ByVal DataVersion As Integer = 0 _
                                      ) As DataSet

        'パラメータコレクションクラスの作成
        Dim Params As New ParameterCollection
        Dim strSQL As New StringBuilder


        strSQL.Append("SELECT JimushoID ")
        strSQL.Append("      ,NaibuID ")
        strSQL.Append("      ,KanriID ")
        strSQL.Append("      ,HokenShubetsu ")
        strSQL.Append("      ,StartYmd ")
        strSQL.Append("      ,EndYmd ")
        strSQL.Append("      ,HihokenshaKbn ")
        strSQL.Append("      ,ShikakuShutokuKbn ")
        strSQL.Append("      ,RirekiUpdateKbn ")
        strSQL.Append("      ,MeisaiComment ")
        strSQL.Append("      ,ListComment ")
        strSQL.Append("      ,RowVersion ")
        strSQL.Append("      ,LastUpdateUserID ")
        strSQL.Append("      ,LastUpdateTime ")
        strSQL.Append("  FROM M_NkyShainKanyuRireki ")
        strSQL.Append("  WHERE JimushoID = @JimushoID ")
        ' The @StartYmd parameter is the lower bound, not a column match. The window is open at
        ' the start and closed at the end: with bounds A and B, a row starting exactly on A is
        ' left out and one starting on B is kept. Ties on StartYmd are ordered by HokenShubetsu.
        strSQL.Append("     AND NaibuID = @NaibuID AND KanriID = @KanriID AND StartYmd > @StartYmd AND StartYmd <= @EndYmd Order By StartYmd, HokenShubetsu")

        'パラメータコレクションへパラメータの追加
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@KanriID", KanriID)
        Params.Add("@StartYmd", StartYmd)
        Params.Add("@EndYmd", EndYmd)

        'SQLの実行
        If (con Is Nothing) Then
            Return ExecSelect(strSQL.ToString, Params, AddressOf GetNkyShainKanyuRireki, DataVersion)
        Else
            Return ExecSelect(con, trans, strSQL.ToString, Params, AddressOf GetNkyShainKanyuRireki, DataVersion)
        End If
    End Function
#End Region

#Region "更新"
    ''' <summary>
    ''' Passed by AddressOf to both select methods as the factory for the result set; CaseSensitive
    ''' = True makes string comparisons inside its tables distinguish letter case.
    ''' </summary>
    Private Function GetNkyShainKanyuRireki() As DataSet

        Dim ds As New NkyShainKanyuRirekiData
        ds.CaseSensitive = True
        Return ds

    End Function

    ''' <summary>
    ''' 情報更新
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               , Optional ByVal UserId As String = "" _
                              ) As Integer Implements INkyDac.InsertInfo

        'パラメータコレクションクラスの作成
        Dim Params As New ParameterCollection
        Dim strSQL As New StringBuilder
        Dim ret As Integer

        ' The statement text is built once and one ParameterCollection is reused for every row,
        ' with only values reassigned. RowVersion is not inserted. LastUpdateTime comes from
        ' GETDATE() on the database server, not from the row.
        strSQL.Append(" INSERT INTO   M_NkyShainKanyuRireki")
        strSQL.Append("     ( JimushoID ")
        strSQL.Append("      ,NaibuID ")
        strSQL.Append("      ,KanriID ")
        strSQL.Append("      ,HokenShubetsu ")
        strSQL.Append("      ,StartYmd ")
        strSQL.Append("      ,EndYmd ")
        strSQL.Append("      ,HihokenshaKbn ")
        strSQL.Append("      ,ShikakuShutokuKbn ")
        strSQL.Append("      ,RirekiUpdateKbn ")
        strSQL.Append("      ,MeisaiComment ")
        strSQL.Append("      ,ListComment ")
        strSQL.Append("      ,LastUpdateUserID ")
        strSQL.Append("      ,LastUpdateTime )")
        strSQL.Append(" VALUES ")
        strSQL.Append("     (@JimushoID")
        strSQL.Append("      ,@NaibuID ")
        strSQL.Append("      ,@KanriID ")
        strSQL.Append("      ,@HokenShubetsu ")
        strSQL.Append("      ,@StartYmd ")
        strSQL.Append("      ,@EndYmd ")
        strSQL.Append("      ,@HihokenshaKbn ")
        strSQL.Append("      ,@ShikakuShutokuKbn ")
        strSQL.Append("      ,@RirekiUpdateKbn ")
        strSQL.Append("      ,@MeisaiComment ")
        strSQL.Append("      ,@ListComment ")
        strSQL.Append("      ,@LastUpdateUserID ")
        strSQL.Append("      ,GETDATE())")

        'パラメータコレクションへパラメータの追加
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@KanriID")
        Params.Add("@HokenShubetsu")
        Params.Add("@StartYmd")
        Params.Add("@EndYmd")
        Params.Add("@HihokenshaKbn")
        Params.Add("@ShikakuShutokuKbn")
        Params.Add("@RirekiUpdateKbn")
        Params.Add("@MeisaiComment")
        Params.Add("@ListComment")
        Params.Add("@LastUpdateUserID")

        ' ret sums each per-row ExecInsert result, so an empty table returns 0. Every row is sent
        ' whatever its RowState, and UserId replaces the row's own LastUpdateUserID. A missing
        ' M_NkyShainKanyuRireki table makes Tables return Nothing and the loop throw.
        ret = 0
        For Each dr As DataRow In ds.Tables("M_NkyShainKanyuRireki").Rows
            'パラメータコレクションローカル変数へ変数値の設定
            Params.Items("@JimushoID").Value = dr("JimushoID")
            Params.Items("@NaibuID").Value = dr("NaibuID")
            Params.Items("@KanriID").Value = dr("KanriID")
            Params.Items("@HokenShubetsu").Value = dr("HokenShubetsu")
            Params.Items("@StartYmd").Value = dr("StartYmd")
            Params.Items("@EndYmd").Value = dr("EndYmd")
            Params.Items("@HihokenshaKbn").Value = dr("HihokenshaKbn")
            Params.Items("@ShikakuShutokuKbn").Value = dr("ShikakuShutokuKbn")
            Params.Items("@RirekiUpdateKbn").Value = dr("RirekiUpdateKbn")
            Params.Items("@MeisaiComment").Value = dr("MeisaiComment")
            Params.Items("@ListComment").Value = dr("ListComment")
            Params.Items("@LastUpdateUserID").Value = UserId
            ' con does not change between iterations, so every row takes the same branch; with a
            ' connection, each insert receives the caller's con and trans.
            If (con Is Nothing) Then
                'SQLの実行
                ret += ExecInsert(strSQL.ToString, Params, DataVersion)
            Else
                'SQLの実行
                ret += ExecInsert(con, trans, strSQL.ToString, Params, DataVersion)
            End If
        Next


        Return ret

    End Function
#End Region

#Region "削除"
    ''' <summary>
    ''' 情報削除(移動用)
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String _
                                , ByVal NaibuID As Integer _
                                , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer Implements INkyDac.DeleteInfo
        'パラメータコレクションクラスの作成
        Dim Params As New ParameterCollection
        Dim strSQL As String

        ' Only JimushoID and NaibuID are tested, so all of the employee's rows go, across every
        ' KanriID and HokenShubetsu; the return value is whatever ExecDelete reports.
        strSQL = ""
        strSQL &= "DELETE FROM M_NkyShainKanyuRireki "
        strSQL &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "

        'パラメータコレクションへパラメータの追加
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        'SQLの実行
        If (con Is Nothing) Then
            Return ExecDelete(strSQL, Params, DataVersion)
        Else
            Return ExecDelete(con, trans, strSQL, Params, DataVersion)
        End If

    End Function
#End Region

#Region "関数"
    ''' <summary>
    ''' 雇用保険の対象であるかの判定結果を返す(保険種別5,労保加入区分が真,被保険者区分が真,資格取得区分が"1")
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="dataVersion">参照するデータのバージョン</param>
    ''' <returns>判定結果</returns>
    Public Function IsKoyoHokenTaisho(ByVal jimushoID As String _
                                , ByVal naibuID As Integer _
                                , ByVal kanriID As Integer _
                                , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                                , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                                , Optional ByVal dataVersion As Integer = 0) As Boolean

        Dim params As New ParameterCollection
        Dim strSql As New StringBuilder(300)

        ' COUNT(*) without GROUP BY always yields exactly one row, so the scalar is 0 rather than
        ' missing when nothing matches.
        strSql.Append("SELECT COUNT(*) ")
        strSql.Append("FROM M_NkyShainKanyuRireki AS ShainKanyuRireki ")
        strSql.Append("INNER JOIN M_NkyHoken AS Hoken ")
        strSql.Append("ON ShainKanyuRireki.JimushoID = Hoken.JimushoID ")
        strSql.Append("AND ShainKanyuRireki.NaibuID = Hoken.NaibuID ")
        ' For an INNER JOIN, this ON-clause test filters the same as it would in WHERE. M_NkyHoken
        ' is matched only on JimushoID and NaibuID, so several qualifying M_NkyHoken rows for the
        ' employee each add to the count.
        strSql.Append("AND Hoken.RouhoKanyuKbn = @RouhoKanyuKbn ")
        strSql.Append("WHERE ShainKanyuRireki.JimushoID = @JimushoID ")
        strSql.Append("AND ShainKanyuRireki.NaibuID = @NaibuID ")
        strSql.Append("AND ShainKanyuRireki.KanriID = @KanriID ")
        strSql.Append("AND ShainKanyuRireki.HokenShubetsu = @HokenShubetsu ")
        strSql.Append("AND ShainKanyuRireki.HihokenshaKbn = @HihokenshaKbn ")
        strSql.Append("AND ShainKanyuRireki.ShikakuShutokuKbn = @ShikakuShutokuKbn ")

        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@KanriID", kanriID)
        ' The fixed criteria are bound as parameters rather than written into the SQL text; only
        ' jimushoID, naibuID and kanriID come from the caller.
        params.Add("@HokenShubetsu", 5)
        params.Add("@RouhoKanyuKbn", True)
        params.Add("@HihokenshaKbn", True)
        params.Add("@ShikakuShutokuKbn", "1")

        If con Is Nothing Then
            ' Any count above zero gives True, so one matching row and ten give the same answer,
            ' while 0 gives False.
            Return (NullReplace.NInt(ExecScalar(strSql.ToString, params, dataVersion)) > 0)
        Else
            Return (NullReplace.NInt(ExecScalar(con, trans, strSql.ToString, params, dataVersion)) > 0)
        End If

    End Function
#End Region
End Class

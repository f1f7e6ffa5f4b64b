Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与支給_社員
''' </summary>
Public Class NkyShainKyuyoShikyuShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' A single property serves both interfaces and returns the same typed dataset name as
    ''' NkyShainKyuyoShikyuDac.
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShainKyuyoShikyuData"
        End Get
    End Property

    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

        Dim paramColumns As New ParameterCollection
        paramColumns.Add("@JimushoID")
        paramColumns.Add("@NaibuID")
        paramColumns.Add("@Tsuki")

        Dim sql As New StringBuilder
        ' The " AND KanriID IN" appended next only forms valid SQL if the text from GetSelectSQL
        ' ends in a WHERE condition.
        sql.Append(GetSelectSQL(New NkyShainKyuyoShikyuData, paramColumns, "M_NkyShainKyuyoShikyu"))
        ' ToKanriIdList turns each id into a canonical integer before it enters the SQL text; for
        ' example, "3, 07,12" becomes "3,7,12".
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))

        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Return sql.ToString

    End Function

    ''' <summary>
    ''' Matches exactly one KanriID. Unlike the string overloads, it loads its result through
    ''' GetNkyShainKyuyoShikyu, an untyped DataSet.
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        Dim param As New ParameterCollection

        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,Tsuki ")
        sql.Append("      ,Kai ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,Shikyu ")
        sql.Append("      ,KoumokuKeisanKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShainKyuyoShikyu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND NaibuID = @NaibuID ")
        sql.Append("     AND KanriID = @KanriID ")
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim SQL文 As String = sql.ToString

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        'DBアクセス処理
        If con Is Nothing Then
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoShikyu, DataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoShikyu, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Select処理
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
                                         Optional con As SqlConnection = Nothing, _
                                         Optional trans As SqlTransaction = Nothing, _
                                         Optional dataVersion As Integer = 0 _
                                         ) As DataSet Implements INkyShainDac.SelectInfo
        ' Takes kanriID as a comma-separated list and binds each id as its own parameter instead
        ' of putting it into the SQL text.
        Dim param As New ParameterCollection
        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)

        Dim sql As New StringBuilder
        ' param holds only @JimushoID and @NaibuID when GetSelectSQL is called; the KanriID
        ' parameters are added afterwards, so moving them earlier would also pass them to
        ' GetSelectSQL.
        sql.Append(GetSelectSQL(New NkyShainKyuyoShikyuData, param, "M_NkyShainKyuyoShikyu"))
        ' @KanriID holds the whole list as one string value; the IN list uses the numbered
        ' parameters added on the next line.
        param.Add("@KanriID", kanriID)
        ' For example, "5, 8" adds @KanriIDList0 = "5" and @KanriIDList1 = "8" and appends " AND
        ' KanriID IN (@KanriIDList0,@KanriIDList1)".
        sql.AppendFormat(" AND KanriID IN ({0})", AddKanriIdListParameters(param, kanriID))

        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim SQL文 As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoShikyu2, dataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoShikyu2, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' Select処理
    ''' </summary>
    Public Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, _
                                         ByVal tsuki As Integer, _
                                         Optional con As SqlConnection = Nothing, _
                                         Optional trans As SqlTransaction = Nothing, _
                                         Optional dataVersion As Integer = 0 _
                                         ) As DataSet
        ' This overload is not bound to an interface. @Tsuki goes into param before GetSelectSQL
        ' is called, and no single @KanriID parameter is added.
        Dim param As New ParameterCollection
        param.Add("@JimushoID", jimushoID)
        param.Add("@NaibuID", naibuID)
        param.Add("@Tsuki", tsuki)

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainKyuyoShikyuData, param, "M_NkyShainKyuyoShikyu"))
        sql.AppendFormat(" AND KanriID IN ({0})", AddKanriIdListParameters(param, kanriID))

        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim SQL文 As String = sql.ToString

        If con Is Nothing Then
            Return ExecSelect(SQL文, param, AddressOf GetNkyShainKyuyoShikyu2, dataVersion)
        Else
            Return ExecSelect(con, trans, SQL文, param, AddressOf GetNkyShainKyuyoShikyu2, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' Stamps each row in place, then hands the whole dataset to ExecInsert. Note that the con and
    ''' trans arguments come after the table names here, unlike in ExecSelect.
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet, Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional dataVersion As Integer = 0, Optional userId As String = "") As Integer Implements INkyShainDac.InsertInfo

        For Each dr As DataRow In ds.Tables("M_NkyShainKyuyoShikyu").Rows
            ' The caller's rows are overwritten, even if the insert later fails. The time comes
            ' from the client clock (DateTime.Now), not from the server.
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return ExecInsert(ds, "M_NkyShainKyuyoShikyu", "M_NkyShainKyuyoShikyu", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainKyuyoShikyu", "M_NkyShainKyuyoShikyu", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' Deletes only the rows of one KanriID within the JimushoID and NaibuID pair.
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                               Optional con As SqlConnection = Nothing, _
                               Optional trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

        Dim param As New ParameterCollection
        Dim sql As String = ""
        Dim intCount As Integer

        sql += "DELETE FROM M_NkyShainKyuyoShikyu " 'Create用テーブル
        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID "

        'パラメータ
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        If con Is Nothing Then
            'DBアクセス処理　接続無
            intCount = ExecDelete(sql, param, DataVersion)
        Else
            'DBアクセス処理　接続済み
            intCount = ExecDelete(con, trans, sql, param, DataVersion)
        End If

        Return intCount

    End Function

    ''' <summary>
    ''' データセットを返却します。
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetNkyShainKyuyoShikyu() As DataSet
        ' Creates an untyped DataSet holding one empty table named M_NkyShainKyuyoShikyu, with
        ' default case sensitivity. Only the Integer SelectInfo uses it.
        Dim ds As New DataSet
        ds.Tables.Add("M_NkyShainKyuyoShikyu")
        Return ds
    End Function

    ''' <summary>
    ''' Creates the typed, case-sensitive dataset used by both string-based SelectInfo overloads.
    ''' </summary>
    Private Function GetNkyShainKyuyoShikyu2() As DataSet
        Dim ds As New NkyShainKyuyoShikyuData()
        CType(ds, DataSet).CaseSensitive = True
        Return ds
    End Function

    Private Function AddKanriIdListParameters(ByVal param As ParameterCollection, ByVal kanriID As String) As String
        Dim values As String() = kanriID.Split(","c)
        Dim names(values.Length - 1) As String
        For i As Integer = 0 To values.Length - 1
            names(i) = "@KanriIDList" & i.ToString()
            param.Add(names(i), values(i).Trim())
        Next
        Return String.Join(",", names)
    End Function

    Private Function ToKanriIdList(ByVal kanriId As String) As String
        Dim values As String() = kanriId.Split(","c)
        For i As Integer = 0 To values.Length - 1
            ' Integer.Parse throws FormatException on a piece that is not an integer, such as the
            ' empty middle piece of "1,,2", and OverflowException on a value outside the Int32
            ' range.
            values(i) = Integer.Parse(values(i).Trim(), System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", values)
    End Function


End Class

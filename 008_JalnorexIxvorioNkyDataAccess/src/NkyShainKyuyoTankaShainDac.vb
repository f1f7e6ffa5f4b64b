' Reads, inserts and deletes rows of the M_NkyShainKyuyoTanka table by JimushoID, NaibuID and
' KanriID, with an optional Tsuki filter. Each method builds its SQL and a
' DacBase.ParameterCollection, then hands both to a DacBase Exec method. With no connection the
' base overload without one is called; otherwise the caller's connection and transaction are
' passed on. The string-keyed selects and SelectSql accept a comma-separated KanriID list, which
' ToKanriIdList turns into integer text for an IN clause.
Option Explicit On
Option Strict On
Imports System
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' 給与単価(社員)DAC
''' </summary>
''' <remarks>給与単価に対するデータベースアクセスクラス</remarks>
Public Class NkyShainKyuyoTankaShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' 型付きDataSetのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            ' Names the same typed DataSet class that GetNkyShainKyuyoTanka2 creates for the
            ' string-keyed selects.
            Return "NkyShainKyuyoTankaData"
        End Get
    End Property

    ''' <summary>
    ''' Only returns SQL text; nothing is executed here, and the ORDER BY matches the SelectInfo
    ''' overloads.
    ''' </summary>
    Public Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' Names are added without values, and the collection is dropped after GetSelectSQL, so
        ' whoever runs the returned text must bind any placeholders it contains.
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID")
        p.Add("@NaibuID")
        p.Add("@Tsuki") '給与単価(社員)-->月  

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainKyuyoTankaData(), p, "M_NkyShainKyuyoTanka"))
        ' The appended text starts with AND, so it depends on the generated SQL already ending in
        ' a WHERE condition; a non-numeric ID throws in ToKanriIdList before any text is returned.
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Return sql.ToString
    End Function

    ''' <summary>
    ''' 指定された条件に該当する情報を返します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">トランザクション　コネクション</param>
    ''' <returns>社員給与単価</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal KanriID As Integer, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' Single-KanriID read with a fixed column list and all three keys bound as parameters. It
        ' passes the untyped GetNkyShainKyuyoTanka factory, while the string overloads pass the
        ' typed one, so the DataSet handed to ExecSelect differs by overload.
        Dim prm As New DacBase.ParameterCollection
        Dim tmpSQL As New StringBuilder

        tmpSQL.Append("SELECT JimushoID ")
        tmpSQL.Append("      ,NaibuID ")
        tmpSQL.Append("      ,KanriID ")
        tmpSQL.Append("      ,Tsuki ")
        tmpSQL.Append("      ,Kai ")
        tmpSQL.Append("      ,KoumokuKbn ")
        tmpSQL.Append("      ,KoumokuID ")
        tmpSQL.Append("      ,StartYmd ")
        tmpSQL.Append("      ,EndYmd ")
        tmpSQL.Append("      ,Tanka ")
        tmpSQL.Append("      ,KoumokuKeisanKbn ")
        tmpSQL.Append("      ,RowVersion ")
        tmpSQL.Append("      ,LastUpdateUserID ")
        tmpSQL.Append("      ,LastUpdateTime ")
        tmpSQL.Append("  FROM M_NkyShainKyuyoTanka ")
        tmpSQL.Append("  WHERE JimushoID = @JimushoID ")
        tmpSQL.Append("     AND NaibuID = @NaibuID ")
        tmpSQL.Append("     AND KanriID = @KanriID ")
        tmpSQL.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")

        Dim Sql As String = tmpSQL.ToString
        prm.Add("@JimushoID", JimushoID)
        prm.Add("@NaibuID", NaibuID)
        prm.Add("@KanriID", KanriID)

        ' With a connection, trans goes along with it and may be Nothing, so the read can run
        ' inside the caller's transaction.
        If con Is Nothing Then
            Return ExecSelect(Sql, prm, AddressOf GetNkyShainKyuyoTanka, DataVersion)
        Else
            Return ExecSelect(con, trans, Sql, prm, AddressOf GetNkyShainKyuyoTanka, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された条件に該当する情報を返します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">トランザクション　コネクション</param>
    ''' <returns>社員給与単価</returns>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               ByVal kanriID As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' JimushoID and NaibuID are in the collection when GetSelectSQL is called; KanriID is
        ' matched through the IN list appended afterwards.
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", jimushoID)
        p.Add("@NaibuID", naibuID)

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainKyuyoTankaData(), p, "M_NkyShainKyuyoTanka"))
        ' This is added after the text has been generated, so the returned SQL is unchanged by it;
        ' the value still travels with the other parameters to ExecSelect.
        p.Add("@KanriID", kanriID)
        ' kanriID may hold several IDs, e.g. "1,2" reads KanriID 1 and 2 in one query; an empty
        ' string throws FormatException and Nothing throws on Split.
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sqlText As String = sql.ToString()

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlText, p, AddressOf GetNkyShainKyuyoTanka2, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlText, p, AddressOf GetNkyShainKyuyoTanka2, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された条件に該当する情報を返します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="tsuki">月</param>
    ''' <param name="con">トランザクション　コネクション</param>
    ''' <returns>社員給与単価(社員)</returns>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               ByVal kanriID As String, _
                               ByVal tsuki As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0) As DataSet

        ' Like the string-keyed overload, plus a Tsuki filter that is already in the collection
        ' before GetSelectSQL runs; no @KanriID parameter is added. It implements no interface
        ' member, so interface callers cannot reach it.
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", jimushoID)
        p.Add("@NaibuID", naibuID)
        p.Add("@Tsuki", tsuki)

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainKyuyoTankaData(), p, "M_NkyShainKyuyoTanka"))
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))
        sql.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        Dim sqlText As String = sql.ToString()

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlText, p, AddressOf GetNkyShainKyuyoTanka2, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlText, p, AddressOf GetNkyShainKyuyoTanka2, dataVersion)
        End If

    End Function


    ''' <summary>
    ''' 指定された条件に該当する情報を追加します。
    ''' </summary>
    ''' <param name="ds">事務所</param>
    ''' <param name="con">トランザクション　コネクション</param>
    ''' <returns>社員給与単価(社員)</returns>
    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                              Optional ByVal dataVersion As Integer = 0, _
                            Optional ByVal userId As String = "") As Integer Implements INkyShainDac.InsertInfo

        '最終更新ユーザーID,最終更新者時刻をセット
        For Each dr As DataRow In ds.Tables("M_NkyShainKyuyoTanka").Rows
            ' Every row in the table is stamped before insert; if ds has no M_NkyShainKyuyoTanka
            ' table, Tables returns Nothing and .Rows throws before the database is touched.
            dr("LastUpdateUserID") = userId
            ' DateTime.Now is local time and is read once per row, so rows from one call can carry
            ' slightly different times.
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainKyuyoTanka", "M_NkyShainKyuyoTanka", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainKyuyoTanka", "M_NkyShainKyuyoTanka", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された事務所IDに該当する情報を削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <param name="con">トランザクション　コネクション</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                ByVal KanriID As Integer, _
            Optional ByVal con As SqlConnection = Nothing, _
            Optional ByVal trans As SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

        'Sql
        Dim param As New DacBase.ParameterCollection
        ' Removes all Tsuki, Kai and item rows under one KanriID together.
        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainKyuyoTanka "
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID "
        'Parameterセット
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@KanriID", KanriID)

        '実行
        If con Is Nothing Then
            Return ExecDelete(sql, param, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, param, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Used only by the Integer-KanriID select: a plain DataSet with one empty table and the
    ''' default case-insensitive comparisons.
    ''' </summary>
    Private Function GetNkyShainKyuyoTanka() As DataSet
        Dim DS As New DataSet
        DS.Tables.Add("M_NkyShainKyuyoTanka")
        Return DS
    End Function

    ''' <summary>
    ''' カンマ区切りの管理IDを数値のリストとして整形
    ''' </summary>
    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        ' Empty entries are not removed, so "1,,2" or a trailing comma yields an empty item that
        ' Integer.Parse rejects; values beyond Int32 throw OverflowException.
        Dim items() As String = kanriId.Split(","c)
        For i As Integer = 0 To items.Length - 1
            ' Parsing to Integer and printing it again with the invariant culture normalises each
            ' item, e.g. " 007" becomes "7". Only digits and a minus sign can reach the SQL built
            ' from the result.
            items(i) = Integer.Parse(items(i).Trim(), System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", items)
    End Function

    ''' <summary>
    ''' 給与単価(社員) DataSet取得
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GetNkyShainKyuyoTanka2() As DataSet
        ' Setting CaseSensitive to True makes string comparisons inside this DataSet, such as
        ' DataTable.Select filters and unique constraints, distinguish case.
        Dim DS As New NkyShainKyuyoTankaData()
        DS.CaseSensitive = True
        Return DS
    End Function
End Class

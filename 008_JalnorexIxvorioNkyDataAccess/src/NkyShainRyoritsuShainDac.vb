' Reads, inserts and deletes rows of M_NkyShainRyoritsu by JimushoID, NaibuID and KanriID, using
' the same table and typed DataSet as NkyShainRyoritsuDac but narrowed to KanriID. SelectSql and
' the string-keyed select take a comma-separated KanriID list, which ToKanriIdList turns into
' integer text for an IN clause. The Integer-keyed select and the delete bind one KanriID as a
' parameter. Each method calls the connection-less DacBase overload or passes on the caller's
' connection and transaction.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Nky.Data
Imports System
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Exceptions
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports System.Data
Imports System.Data.Common
Imports System.Data.SqlClient

''' <summary>
''' 社員保険料額率(社員)DAC
''' </summary>
''' <remarks>給与保険料額率に対するデータベースアクセスクラス</remarks>
Public Class NkyShainRyoritsuShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' 型付きDataSetのID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            ' This matches NkyShainRyoritsuDac, so results from both classes share the
            ' NkyShainRyoritsuData shape.
            Return "NkyShainRyoritsuData"
        End Get
    End Property

    ''' <summary>
    ''' 一括取得時のKanriSQl取得
    ''' </summary>
    ''' <param name="kanriId">管理ＩＤ</param>
    Public Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' Only names are added, with no values, and this collection is not returned, so the runner
        ' of the text must bind its placeholders. Unlike the pay-rate class, this text has no
        ' Tsuki filter and no ORDER BY.
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID")
        p.Add("@NaibuID")
        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainRyoritsuData(), p, "M_NkyShainRyoritsu"))
        ' The text starts with AND, so it relies on the generated SQL ending in a WHERE condition;
        ' bad IDs throw before the text is returned.
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))
        Return sql.ToString
    End Function

    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal KanriID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' Both select overloads pass GetNkyShainRyoritsu, so the typed DataSet is supplied here
        ' too. There is no ORDER BY.
        Dim p As New DacBase.ParameterCollection
        Dim sql As New StringBuilder


        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,HokenShubetsu ")
        sql.Append("      ,StartYmd ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ZentaiRyoritsu ")
        sql.Append("      ,Ryoritsu ")
        sql.Append("      ,SanteiHokenryo ")
        sql.Append("      ,Hokenryo ")
        sql.Append("      ,HokenryoKbn ")
        sql.Append("      ,KaishaHokenryo ")
        sql.Append("      ,KaishaHokenryoKbn ")
        sql.Append("      ,Comment ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_NkyShainRyoritsu ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("     AND NaibuID = @NaibuID ")
        sql.Append("     AND KanriID = @KanriID ")

        Dim sqlText As String = sql.ToString

        p.Add("@JimushoID", JimushoID)
        p.Add("@NaibuID", NaibuID)
        p.Add("@KanriID", KanriID)


        ' A supplied con comes with trans, which may be Nothing, so the read can join the caller's
        ' transaction.
        If con Is Nothing Then
            Return ExecSelect(sqlText, p, AddressOf GetNkyShainRyoritsu, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlText, p, AddressOf GetNkyShainRyoritsu, DataVersion)
        End If
    End Function
    ''' <summary>
    ''' 指定された条件に該当する情報を返します。
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="kanriID">管理ID</param>
    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               ByVal kanriID As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' Only JimushoID and NaibuID are in the collection when GetSelectSQL is called.
        Dim p As New DacBase.ParameterCollection
        p.Add("@JimushoID", jimushoID)
        p.Add("@NaibuID", naibuID)
        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainRyoritsuData(), p, "M_NkyShainRyoritsu"))
        ' This is added after the text was built, so it does not change the SQL; KanriID is
        ' filtered only by the IN list below.
        p.Add("@KanriID", kanriID)
        ' For "4, 9", rows for KanriID 4 and 9 are read in one query; an empty or Nothing list
        ' throws in ToKanriIdList.
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))

        Dim sqlText As String = sql.ToString()

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlText, p, AddressOf GetNkyShainRyoritsu, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlText, p, AddressOf GetNkyShainRyoritsu, dataVersion)
        End If
    End Function

    Public Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "") As Integer Implements INkyShainDac.InsertInfo

        '最終更新ユーザーID,最終更新者時刻をセット
        For Each dr As DataRow In ds.Tables("M_NkyShainRyoritsu").Rows
            ' Each row is stamped with userId and local time before insert; if ds has no
            ' M_NkyShainRyoritsu table, .Rows throws first.
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainRyoritsu", "M_NkyShainRyoritsu", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainRyoritsu", "M_NkyShainRyoritsu", con, trans, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 指定された事務所ID、内部IDに該当する情報を削除します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <returns>削除件数</returns>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                ByVal NaibuID As Integer, _
                     ByVal KanriID As Integer, _
            Optional ByVal con As SqlConnection = Nothing, _
            Optional ByVal trans As SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

        'Sql
        Dim param As New DacBase.ParameterCollection
        ' Removes only the rows of one KanriID, leaving other KanriID rows of the same pair in
        ' place.
        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainRyoritsu "
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"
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
    ''' 社員保険料額率(社員) DataSet取得
    ''' </summary>
    ''' <returns>DataSet</returns>
    Private Function GetNkyShainRyoritsu() As DataSet
        ' Setting CaseSensitive to True makes string comparisons inside the DataSet distinguish
        ' case.
        Dim DS As New NkyShainRyoritsuData()
        DS.CaseSensitive = True
        Return DS
    End Function

    ''' <summary>
    ''' カンマ区切りの管理IDを数値のリストとして整形
    ''' </summary>
    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        ' Split keeps empty entries, so "1,,2" fails in Integer.Parse with FormatException, and an
        ' out-of-range value throws OverflowException.
        Dim items() As String = kanriId.Split(","c)
        For i As Integer = 0 To items.Length - 1
            ' Each item is normalised through Integer with the invariant culture, e.g. " 012"
            ' becomes "12", so only digits and a minus sign reach the IN list.
            items(i) = Integer.Parse(items(i).Trim(), System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", items)
    End Function
End Class

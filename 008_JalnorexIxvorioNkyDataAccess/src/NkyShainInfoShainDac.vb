' Reads, inserts and deletes rows of M_NkyShainInfo for one office (JimushoID) and internal ID
' (NaibuID). Selects get their SQL from the base class GetSelectSQL, using an NkyShainInfoData
' schema and a parameter collection. Where a comma-separated list of management IDs is given,
' ToKanriIdList turns it into an IN clause appended to that SQL. Each method that runs SQL uses
' the base class's own connection when con is Nothing, or the caller's connection and transaction
' otherwise. Query results go into case-sensitive DataSets made by GetNkyShainInfo.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework

''' <summary>
''' 年調社員基本情報テーブルの登録・更新・取得・削除
''' </summary>
''' <remarks></remarks>
Public Class NkyShainInfoShainDac
    Inherits Framework.DataAccess.DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' データセットＩＤ読み取り専用
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId As String Implements INkyBatchSelectByKanriIdDac.TypeDataSetId, INkyShainDac.TypeDataSetId
        Get
            ' Both implemented interfaces get the same identifier, which matches the typed DataSet
            ' class that GetNkyShainInfo creates.
            Return "NkyShainInfoData"
        End Get
    End Property


    ''' <summary>
    ''' 社員情報取得SQL文
    ''' </summary>
    ''' <param name="kanriId"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        ' Only builds SQL text for a caller to run. @JimushoID and @NaibuID are registered by
        ' name, without values, so binding them is left to whoever runs the text.
        Dim parSearch As New Framework.DataAccess.DacBase.ParameterCollection

        parSearch.Add("@JimushoID")
        parSearch.Add("@NaibuID")

        Dim sbSql As New StringBuilder
        sbSql.Append(GetSelectSQL(New NkyShainInfoData, parSearch, "M_NkyShainInfo"))
        parSearch.Add("@KanriID", kanriId)
        ' The IN list is literal text rebuilt from parsed integers. For example, "12, 7" gives a
        ' string ending in " AND KanriID IN (12,7)". A blank or non-numeric item makes
        ' ToKanriIdList throw before any SQL is returned.
        sbSql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))
        Return sbSql.ToString()
    End Function

    ''' <summary>
    ''' カンマ区切りの管理IDを整数の一覧文字列に変換
    ''' </summary>
    ''' <param name="kanriId"></param>
    ''' <returns></returns>
    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        ' Rebuilds the list from parsed values instead of copying the input, so only integer text
        ' reaches the SQL. Example: " 3,+05 ,12" splits into " 3", "+05 " and "12", which trim and
        ' parse to 3, 5 and 12, giving "3,5,12". An empty string or an empty item, as in "3,,4",
        ' throws FormatException, and a value outside Int32 throws OverflowException.
        Dim sbIds As New StringBuilder
        For Each item As String In kanriId.Split(","c)
            If sbIds.Length > 0 Then
                sbIds.Append(",")
            End If
            ' InvariantCulture on both the parse and the format keeps the output digits
            ' independent of the thread's culture.
            sbIds.Append(Int32.Parse(item.Trim(), System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture))
        Next
        Return sbIds.ToString()
    End Function

    ''' <summary>
    ''' 検索
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    Public Function SelectInfo( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Int32, _
                ByVal KanriID As Int32, _
                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0 _
            ) As DataSet Implements INkyShainDac.SelectInfo

        ' All three key parameters are added before GetSelectSQL, unlike the String overload,
        ' where KanriID is filtered through an appended IN list.
        Dim parSearch As New Framework.DataAccess.DacBase.ParameterCollection

        parSearch.Add("@JimushoID", JimushoID)
        parSearch.Add("@NaibuID", NaibuID)
        parSearch.Add("@KanriID", KanriID)

        Dim sbSql As New StringBuilder
        sbSql.Append(GetSelectSQL(New NkyShainInfoData, parSearch, "M_NkyShainInfo"))
        Dim sql As String = sbSql.ToString()

        ' With no connection the base class runs the query itself; otherwise the query runs on the
        ' caller's connection and transaction. Either way GetNkyShainInfo is handed over as the
        ' factory for the result DataSet.
        If con Is Nothing Then
            Return Me.ExecSelect(sql, parSearch, AddressOf GetNkyShainInfo, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, sql, parSearch, AddressOf GetNkyShainInfo, DataVersion)
        End If
    End Function


    ''' <summary>
    ''' 検索
    ''' </summary>
    ''' <param name="kanriID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    Public Function SelectInfo(
                ByVal jimushoID As String,
                ByVal naibuID As Int32,
                ByVal kanriID As String,
                Optional con As SqlClient.SqlConnection = Nothing,
                Optional trans As SqlClient.SqlTransaction = Nothing,
                Optional dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo

        ' kanriID is a comma-separated list such as "1,4,9", so one call can fetch several
        ' employees into one DataSet.
        Dim parSearch As New Framework.DataAccess.DacBase.ParameterCollection


        parSearch.Add("@JimushoID", jimushoID)
        parSearch.Add("@NaibuID", naibuID)

        Dim sbSql As New StringBuilder
        sbSql.Append(GetSelectSQL(New NkyShainInfoData, parSearch, "M_NkyShainInfo"))

        ' @KanriID is added only after GetSelectSQL has produced its text. The actual KanriID
        ' filter is the IN list appended on the next line.
        parSearch.Add("@KanriID", kanriID)
        sbSql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))
        Dim sql As String = sbSql.ToString()

        If con Is Nothing Then
            Return MyBase.ExecSelect(sql, parSearch, AddressOf GetNkyShainInfo, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sql, parSearch, AddressOf GetNkyShainInfo, dataVersion)
        End If
    End Function

    ''' <summary>
    ''' 新規登録
    ''' </summary>
    ''' <param name="ds"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    Public Function InsertInfo( _
                ByVal ds As DataSet, _
                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0, _
                Optional ByVal userId As String = "" _
            ) As Int32 Implements INkyShainDac.InsertInfo

        '更新者ID、更新日付追加
        For Each row As DataRow In ds.Tables("M_NkyShainInfo").Rows
            ' Every row gets the same user and the client clock's time before the whole table goes
            ' to ExecInsert. An empty userId is written as an empty string. The DataSet must
            ' contain a table named M_NkyShainInfo, or ds.Tables returns Nothing and the loop
            ' throws.
            row("LastUpdateUserID") = userId
            row("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainInfo", "M_NkyShainInfo", con, trans, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="KanriID"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <returns></returns>
    Public Function DeleteInfo( _
                ByVal JimushoID As String, _
                ByVal NaibuID As Int32, _
                ByVal KanriID As Int32, _
                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                Optional ByVal DataVersion As Integer = 0 _
            ) As Int32 Implements INkyShainDac.DeleteInfo

        ' DeleteSQL取得
        Dim parDelete As New Framework.DataAccess.DacBase.ParameterCollection
        ' The WHERE clause needs all three keys, so only rows of that one office, internal ID and
        ' management ID are removed.
        Dim DeleteSQL As String = ""
        DeleteSQL += "DELETE FROM M_NkyShainInfo "
        DeleteSQL += "      WHERE JimushoID = @JimushoID "
        DeleteSQL += "		AND NaibuID = @NaibuID "
        DeleteSQL += "       AND KanriID = @KanriID"
        parDelete.Add("@JimushoID", JimushoID)
        parDelete.Add("@NaibuID", NaibuID)
        parDelete.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return Me.ExecDelete(DeleteSQL, parDelete, DataVersion)
        Else
            Return Me.ExecDelete(con, trans, DeleteSQL, parDelete, DataVersion)
        End If
    End Function

    ''' ----------------------------------------------------------------------------
    ''' <summary>
    '''   データを取得するTableを返します。
    ''' </summary>
    ''' <returns>DataSetオブジェクト</returns>
    ''' --*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--*--
    Private Function GetNkyShainInfo() As DataSet
        ' CaseSensitive = True makes string comparisons inside the returned DataSet, such as
        ' Select filters, sorting and unique constraints, distinguish upper and lower case.
        Dim ds As New NkyShainInfoData
        ds.CaseSensitive = True
        Return ds
    End Function
End Class

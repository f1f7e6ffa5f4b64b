' Reads, inserts and deletes M_NkyShainKanyuRireki rows for one employee narrowed by KanriID, with
' the same structure as NkyShainJyuminzeiShainDac but a different table and typed DataSet.
' Single-KanriID lookups and deletes use hand-written SQL with an equality test. The string
' overload of SelectInfo and SelectSql take the base query from GetSelectSQL and append an IN list
' built by ToKanriIdList. GetNkyShainKanyuRireki2 supplies the empty NkyShainKanyuRirekiData that
' ExecSelect fills. Each method that runs SQL passes the caller's connection and transaction when
' one is given.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Text

Public Class NkyShainKanyuRirekiShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    ''' <summary>
    ''' 社員情報マスタのデータセット取得時に使用するID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId As String Implements INkyBatchSelectByKanriIdDac.TypeDataSetId, INkyShainDac.TypeDataSetId
        Get
            ' Shared by both interfaces and equal to the string NkyShainKanyuRirekiDac returns,
            ' since both classes use the same typed DataSet.
            Return "NkyShainKanyuRirekiData"
        End Get
    End Property

    ''' <summary>
    ''' 加入履歴情報を取得するためのSQL文を作成する関数
    ''' </summary>
    ''' <param name="kanriId">履歴管理IDを含むカンマ区切りのID</param>
    ''' <returns>作成されたSQL文</returns>
    Public Function SelectSql(kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        Dim prms = New ParameterCollection
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")

        Dim strSQL = New StringBuilder
        strSQL.Append(GetSelectSQL(New NkyShainKanyuRirekiData, prms, "M_NkyShainKanyuRireki"))
        ' ToKanriIdList keeps only parseable integers, so "2, 8" becomes IN (2,8); the AND form
        ' relies on the GetSelectSQL text ending in a WHERE condition.
        strSQL.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))

        Return strSQL.ToString
    End Function

#Region " 参照 "
    ''' <summary>
    ''' 情報参照(主キーによる検索）
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , ByVal KanriID As Integer _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet Implements INkyShainDac.SelectInfo

        ' Unlike NkyShainKanyuRirekiDac.SelectInfo, this also filters on KanriID, so only rows
        ' carrying that one KanriID come back.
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
        strSQL.Append("     AND KanriID = @KanriID ")

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@KanriID", KanriID)


        If con Is Nothing Then
            Return ExecSelect(strSQL.ToString, prms, AddressOf GetNkyShainKanyuRireki2, DataVersion)
        End If
        Return ExecSelect(con, trans, strSQL.ToString, prms, AddressOf GetNkyShainKanyuRireki2, DataVersion)

    End Function

    ''' <summary>
    ''' 情報参照(主キーによる検索）
    ''' </summary>
    Public Function SelectInfo(ByVal jimushoID As String _
                               , ByVal naibuID As Integer _
                               , ByVal kanriID As String _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               ) As DataSet _
    Implements INkyShainDac.SelectInfo
        Dim prms As New ParameterCollection
        prms.Add("@JimushoID", jimushoID)
        prms.Add("@NaibuID", naibuID)

        Dim strSQL As New StringBuilder
        strSQL.Append(GetSelectSQL(New NkyShainKanyuRirekiData, prms, "M_NkyShainKanyuRireki"))

        prms.Add("@KanriID", kanriID)
        ' The list is literal text built from parsed integers: " 4 ,y" yields "4", giving IN (4).
        strSQL.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))

        If con Is Nothing Then
            Return ExecSelect(strSQL.ToString(), prms, AddressOf GetNkyShainKanyuRireki2, dataVersion)
        End If
        Return ExecSelect(con, trans, strSQL.ToString(), prms, AddressOf GetNkyShainKanyuRireki2, dataVersion)
    End Function

    ''' <summary>
    ''' 加入履歴情報のデータセットを取得する
    ''' </summary>
    Private Function GetNkyShainKanyuRireki2() As DataSet
        ' Passed by AddressOf to both SelectInfo overloads; CaseSensitive = True makes string
        ' comparisons within its tables distinguish letter case.
        Dim ds As New NkyShainKanyuRirekiData
        ds.CaseSensitive = True
        Return ds
    End Function

    ''' <summary>
    ''' カンマ区切りの管理IDを数値のみのリストにする
    ''' </summary>
    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        ' Same conversion as in NkyShainJyuminzeiShainDac: trimmed parts that parse as Integer are
        ' re-rendered, so "01, 2a,3" gives "1,3", while Nothing or "" gives "".
        If kanriId Is Nothing Then Return ""
        Dim ids As New List(Of String)
        For Each part As String In kanriId.Split(","c)
            Dim id As Integer
            If Integer.TryParse(part.Trim, id) Then ids.Add(id.ToString)
        Next
        Return String.Join(",", ids)
    End Function
#End Region

#Region " 更新 "
    ''' <summary>
    ''' 情報更新(追加)
    ''' </summary>
    Public Function InsertInfo(ByVal ds As DataSet _
                               , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal dataVersion As Integer = 0 _
                               , Optional ByVal userId As String = "" _
                               ) As Integer Implements INkyShainDac.InsertInfo
        ' The audit columns are set in the caller's DataSet from the local clock, whereas
        ' NkyShainKanyuRirekiDac.InsertInfo takes the time from GETDATE(). A missing table makes
        ' the loop throw.
        For Each dr As DataRow In ds.Tables("M_NkyShainKanyuRireki").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            ' ExecInsert receives the whole DataSet here, whereas
            ' NkyShainKanyuRirekiDac.InsertInfo issues its own INSERT per row.
            Return ExecInsert(ds, "M_NkyShainKanyuRireki", "M_NkyShainKanyuRireki", dataVersion)
        Else
            Return ExecInsert(ds, "M_NkyShainKanyuRireki", "M_NkyShainKanyuRireki", con, trans, dataVersion)
        End If

    End Function
#End Region

#Region " 削除 "
    ''' <summary>
    ''' 情報更新(削除）
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String _
                               , ByVal NaibuID As Integer _
                               , ByVal KanriID As Integer _
                               , Optional ByVal con As SqlClient.SqlConnection = Nothing _
                               , Optional ByVal trans As SqlClient.SqlTransaction = Nothing _
                               , Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyShainDac.DeleteInfo
        Dim prms As New ParameterCollection
        Dim strSQL As String

        strSQL = ""
        strSQL &= "DELETE FROM M_NkyShainKanyuRireki "
        ' All three keys must match, so the employee's rows under other KanriID values stay;
        ' NkyShainKanyuRirekiDac.DeleteInfo, by contrast, clears them all.
        strSQL &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID"

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        prms.Add("@KanriID", KanriID)

        If (con Is Nothing) Then
            Return ExecDelete(strSQL, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, strSQL, prms, DataVersion)
        End If

    End Function

#End Region

End Class

' Gives access to the M_NkyShainToukyuRireki table under one JimushoID and NaibuID, narrowed to
' one KanriID or to a comma-separated list of them, for the INkyShainDac and batch-select
' contracts. SelectSql only returns statement text, which a batch caller runs with its own
' @JimushoID and @NaibuID values. The SelectInfo overloads run their queries and load the rows
' into the case-sensitive typed DataSet from GetNkyShainToukyuRireki. List filters are written
' into the SQL as literal integers produced by ToKanriIdList. Inserts stamp each row's last-update
' user and time before passing the whole DataSet to ExecInsert, and deletes remove one exact
' three-part key.
Imports System.Text
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Public Class NkyShainToukyuRirekiShainDac
  Inherits Framework.DataAccess.DacBase
  Implements INkyShainDac
  Implements INkyBatchSelectByKanriIdDac
  ''' <summary>
  ''' One property serves both interfaces, so both report the same typed DataSet name.
  ''' </summary>
  Shadows ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
    Get
      Return ("NkyShainToukyuRirekiData")
    End Get
  End Property

  Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql

    Dim paramColl As New ParameterCollection
    ' This collection exists only for the GetSelectSQL call and is not returned. Whoever runs the
    ' returned text must bind @JimushoID and @NaibuID itself.
    paramColl.Add("@JimushoID")
    paramColl.Add("@NaibuID")
    Dim sb As New StringBuilder

    sb.Append(GetSelectSQL(New NkyShainToukyuRirekiData, paramColl, "M_NkyShainToukyuRireki"))
    ' The KanriID list is embedded as literal text: for "4,5" the statement ends with " AND
    ' KanriID IN (4,5)".
    sb.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))

    Return sb.ToString

  End Function

  ''' <summary>
  ''' カンマ区切りの管理区分を数値のリストとして整形する
  ''' </summary>
  Private Function ToKanriIdList(ByVal kanriId As String) As String
    Dim ids As New List(Of String)
    For Each item As String In kanriId.Split(","c)
      ' Trimming comes first because AllowLeadingSign permits no white space. Parsing and printing
      ' with the invariant culture reduces each item to an optional minus and digits, so "+3, 08"
      ' gives "3,8". An empty string, an empty item, non-numeric text or an out-of-range number
      ' throws before any SQL is built.
      ids.Add(Integer.Parse(item.Trim(), NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture))
    Next
    Return String.Join(",", ids)
  End Function


#Region "取得処理"
  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 社員動静歴データの取得処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="KanriID">管理区分</param>
  ''' <param name="con">DBコネクション</param>
  ''' <param name="trans">トランザクション</param>
  ''' <param name="DataVersion">データバージョン</param>
  ''' <returns></returns>
  ''' -----------------------------------------------------------------------------
  Public Overloads Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                        Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo
    Dim ParamColl As New ParameterCollection()
    Dim SqlSb As New StringBuilder

    ' Same columns as the unfiltered select, but restricted to one KanriID. There is no ORDER BY,
    ' so row order is left to the database.
    SqlSb.Append("SELECT JimushoID ")
    SqlSb.Append("      ,NaibuID ")
    SqlSb.Append("      ,KanriID ")
    SqlSb.Append("      ,StartYmd ")
    SqlSb.Append("      ,EndYmd ")
    SqlSb.Append("      ,KenpoHoushu ")
    SqlSb.Append("      ,KounenHoushu ")
    SqlSb.Append("      ,KenpoToukyu ")
    SqlSb.Append("      ,KounenToukyu ")
    SqlSb.Append("      ,HeikinHoushu ")
    SqlSb.Append("      ,MikomiHoushuTsuka ")
    SqlSb.Append("      ,MikomiHoushuGenbutsu ")
    SqlSb.Append("      ,RirekiUpdateKbn ")
    SqlSb.Append("      ,Comment ")
    SqlSb.Append("      ,RowVersion ")
    SqlSb.Append("      ,LastUpdateUserID ")
    SqlSb.Append("      ,LastUpdateTime ")
    SqlSb.Append("  FROM M_NkyShainToukyuRireki ")
    SqlSb.Append("  WHERE JimushoID = @JimushoID ")
    SqlSb.Append("     AND NaibuID = @NaibuID ")
    SqlSb.Append("     AND KanriID = @KanriID ")

    Dim returnDataSet As DataSet = Nothing

    'SQL文で使うパラメータを追加
    Call ParamColl.Add("@JimushoID", JimushoID)
    Call ParamColl.Add("@NaibuID", NaibuID)
    Call ParamColl.Add("@KanriID", KanriID)
    'SELECT実行
    If con Is Nothing Then  'コネクションなしのケース
      ' The typed, case-sensitive NkyShainToukyuRirekiData from GetNkyShainToukyuRireki receives
      ' the rows. With con, the other branch also passes trans, so the read takes part in the
      ' caller's transaction.
      returnDataSet = Me.ExecSelect(SqlSb.ToString(), ParamColl, AddressOf GetNkyShainToukyuRireki, DataVersion)
    Else
      returnDataSet = Me.ExecSelect(con, trans, SqlSb.ToString(), ParamColl, AddressOf GetNkyShainToukyuRireki, DataVersion)
    End If

    Return returnDataSet

  End Function
#End Region

  Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String,
                                Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo


    ' Only JimushoID and NaibuID are in the collection when GetSelectSQL is called. @KanriID is
    ' added afterwards, and the list filter itself is literal text from ToKanriIdList.
    Dim paramColl As New ParameterCollection()
    paramColl.Add("@JimushoID", jimushoID)
    paramColl.Add("@NaibuID", naibuID)
    Dim sb As New StringBuilder
    sb.Append(GetSelectSQL(New NkyShainToukyuRirekiData, paramColl, "M_NkyShainToukyuRireki"))
    paramColl.Add("@KanriID", kanriID)
    sb.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))
    If con Is Nothing Then
      Return Me.ExecSelect(sb.ToString, paramColl, AddressOf GetNkyShainToukyuRireki, dataVersion)
    Else
      Return Me.ExecSelect(con, trans, sb.ToString, paramColl, AddressOf GetNkyShainToukyuRireki, dataVersion)
    End If


  End Function

#Region "登録処理"
  ''' <summary>
  ''' 登録処理
  ''' </summary>
  ''' <param name="ds"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <param name="dataVersion"></param>
  ''' <param name="userId"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overloads Function InsertInfo(ByVal ds As DataSet, ByVal Optional con As SqlConnection = Nothing, ByVal Optional trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userId As String = "") As Integer Implements INkyShainDac.InsertInfo
    ' Each row of M_NkyShainToukyuRireki in the caller's DataSet is overwritten with userId and
    ' the local DateTime.Now, not the server's GETDATE(). If the table is missing, ds.Tables
    ' returns Nothing and this loop throws.
    For Each dr As DataRow In ds.Tables("M_NkyShainToukyuRireki").Rows
      dr.Item("LastUpdateUserID") = userId
      dr.Item("LastUpdateTime") = DateTime.Now
    Next

    If con Is Nothing Then
      ' The first name picks the DataTable to read; the second picks the database table to write.
      Return Me.ExecInsert(ds, "M_NkyShainToukyuRireki", "M_NkyShainToukyuRireki", dataVersion)
    Else
      Return Me.ExecInsert(ds, "M_NkyShainToukyuRireki", "M_NkyShainToukyuRireki", con, trans, dataVersion)
    End If


  End Function
#End Region

#Region "削除処理"
  ''' <summary>
  ''' 削除処理
  ''' </summary>
  ''' <param name="JimushoID"></param>
  ''' <param name="NaibuID"></param>
  ''' <param name="KanriID"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <param name="DataVersion"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overloads Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, _
                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

    Dim paramColl As New ParameterCollection
    Dim sql As String

    sql = ""
    ' Removes only rows with this exact JimushoID, NaibuID and KanriID. The method returns what
    ' ExecDelete returns.
    sql &= "DELETE FROM M_NkyShainToukyuRireki "
    sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"

    Call paramColl.Add("@JimushoID", JimushoID)
    Call paramColl.Add("@NaibuID", NaibuID)
    Call paramColl.Add("@KanriID", KanriID)
    If con Is Nothing Then  'コネクションなしのケース
      Return MyBase.ExecDelete(sql, paramColl, DataVersion)
    Else
      Return MyBase.ExecDelete(con, trans, sql, paramColl, DataVersion)
    End If


  End Function

#End Region

#Region "DataSet作成処理"
  ''' <summary>
  ''' DataSet取得処理
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetNkyShainToukyuRireki() As DataSet
    ' CaseSensitive = True makes string comparisons inside the returned DataSet distinguish case,
    ' for instance in DataTable.Select filters.
    Dim returnDataSet As New NkyShainToukyuRirekiData
    returnDataSet.CaseSensitive = True

    Return returnDataSet
  End Function
#End Region

End Class

' Reads, inserts and deletes rows of the M_NkyShainShoyoShikyu table for one JimushoID and
' NaibuID, narrowed by one KanriID or, for one select, by a comma-separated list of KanriID
' values. The methods that run SQL build the statement and a ParameterCollection, then hand both
' to a DacBase Exec method. They use the overload that takes the caller's connection and
' transaction when con is given. Selected rows go into a DataSet made by one of the two private
' factories at the end. The integer-key select therefore returns an untyped one-table DataSet, and
' the list select returns the typed NkyShainShoyoShikyuData.
Imports System.Text
Imports System.Collections.Generic
Imports System.Globalization
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
<ClassVersion("11.0.0")> _
Public Class NkyShainShoyoShikyuShainDac
  Inherits Framework.DataAccess.DacBase
  Implements INkyShainDac

  ''' <summary>
  ''' Shadows hides any TypeDataSetId of DacBase. The returned name matches the typed DataSet class
  ''' that GetStrongTypeDataSet creates.
  ''' </summary>
  Shadows ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId
    Get
      Return ("NkyShainShoyoShikyuData")
    End Get
  End Property


#Region "取得処理"
  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 庶務情報データの取得処理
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
    Dim SqlSb As New StringBuilder()

    ' Reads every stored column, including RowVersion and the last-update pair, for the exact
    ' three-part key. Rows come back sorted by Tsuki, Kai, KoumokuKbn and KoumokuID.
    SqlSb.Append("  SELECT JimushoID ")
    SqlSb.Append("      ,NaibuID ")
    SqlSb.Append("      ,KanriID ")
    SqlSb.Append("      ,Tsuki ")
    SqlSb.Append("      ,Kai ")
    SqlSb.Append("      ,KoumokuKbn ")
    SqlSb.Append("      ,KoumokuID ")
    SqlSb.Append("      ,StartYmd ")
    SqlSb.Append("      ,EndYmd ")
    SqlSb.Append("      ,Shikyu ")
    SqlSb.Append("      ,KoumokuKeisanKbn ")
    SqlSb.Append("      ,RowVersion ")
    SqlSb.Append("      ,LastUpdateUserID ")
    SqlSb.Append("      ,LastUpdateTime ")
    SqlSb.Append("  FROM M_NkyShainShoyoShikyu ")
    SqlSb.Append("  WHERE JimushoID = @JimushoID ")
    SqlSb.Append("     AND NaibuID = @NaibuID ")
    SqlSb.Append("     AND KanriID = @KanriID ")
    SqlSb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")

    Dim returnDataSet As DataSet = Nothing

    'SQL文で使うパラメータを追加
    Call ParamColl.Add("@JimushoID", JimushoID)
    Call ParamColl.Add("@NaibuID", NaibuID)
    Call ParamColl.Add("@KanriID", KanriID)
    'SELECT実行
    If con Is Nothing Then  'コネクションなしのケース
      ' Without a caller connection, the base overload without con runs the query.
      ' GetNkyShainShoyoShikyu is passed in to create the DataSet, so the result holds an untyped
      ' table named M_NkyShainShoyoShikyu.
      returnDataSet = Me.ExecSelect(SqlSb.ToString(), ParamColl, AddressOf GetNkyShainShoyoShikyu, DataVersion)
    Else
      ' With con, trans is passed as well, so the read takes part in the caller's transaction.
      ' trans may still be Nothing.
      returnDataSet = Me.ExecSelect(con, trans, SqlSb.ToString(), ParamColl, AddressOf GetNkyShainShoyoShikyu, DataVersion)
    End If

    Return returnDataSet

  End Function

  ''' <summary>
  ''' 社員情報DataAccess
  ''' </summary>
  ''' <param name="jimushoID"></param>
  ''' <param name="naibuID"></param>
  ''' <param name="kanriID"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <param name="dataVersion"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyShainDac.SelectInfo


  End Function

  'StringBuilderを作成
  ''' <summary>
  ''' SelectSqlを作成する
  ''' </summary>
  ''' <param name="jimushoID"></param>
  ''' <param name="naibuID"></param>
  ''' <param name="kanriID"></param>
  ''' <param name="kai"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overloads Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, ByVal kanriID As String, ByVal kai As Integer, _
                                       Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0) As DataSet

    ' Here kanriID is a comma-separated string, and an extra Kai filter applies. JimushoID,
    ' NaibuID and Kai are added before the collection is passed into GetSelectSQL. @KanriID is
    ' added only after that call.
    Dim ParamColl As New ParameterCollection()
    ParamColl.Add("@JimushoID", jimushoID)
    ParamColl.Add("@NaibuID", naibuID)
    ParamColl.Add("@Kai", kai)

    Dim sb As New StringBuilder
    sb.Append(GetSelectSQL(New NkyShainShoyoShikyuData, ParamColl, "M_NkyShainShoyoShikyu"))

    ParamColl.Add("@KanriID", kanriID)
    ' The KanriID filter is written into the text as literal integers from ToKanriIdList, not
    ' bound as a parameter. For kanriID "1, 3" the text gains " AND KanriID IN (1,3)". A value
    ' that does not parse throws before any SQL runs.
    sb.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))

    If con Is Nothing Then
      ' GetStrongTypeDataSet is the factory here, so this overload returns a typed
      ' NkyShainShoyoShikyuData.
      Return Me.ExecSelect(sb.ToString, ParamColl, AddressOf GetStrongTypeDataSet, dataVersion)
    Else
      Return Me.ExecSelect(con, trans, sb.ToString, ParamColl, AddressOf GetStrongTypeDataSet, dataVersion)
    End If


  End Function

  ''' <summary>
  ''' カンマ区切りの管理区分を数値のリストとして整形する
  ''' </summary>
  Private Function ToKanriIdList(ByVal kanriId As String) As String
    Dim ids As New List(Of String)
    ' Each item is trimmed first, because NumberStyles.AllowLeadingSign permits no surrounding
    ' white space. It is then parsed and printed back with the invariant culture, so only an
    ' optional sign and digits reach the SQL: " 2, -1 ,007" becomes "2,-1,7". An empty string, an
    ' empty item as in "1,,2", non-numeric text or a value outside Integer range raises an
    ' exception.
    For Each item As String In kanriId.Split(","c)
      ids.Add(Integer.Parse(item.Trim(), NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture))
    Next
    Return String.Join(",", ids)
  End Function

#End Region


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
    ' Every row of the M_NkyShainShoyoShikyu table is stamped with userId and the local
    ' DateTime.Now before the insert, overwriting what the rows held. The caller's DataSet is
    ' changed by this. If the table is missing, ds.Tables returns Nothing and the loop fails.
    For Each dr As DataRow In ds.Tables("M_NkyShainShoyoShikyu").Rows
      dr.Item("LastUpdateUserID") = userId
      dr.Item("LastUpdateTime") = DateTime.Now
    Next

    If con Is Nothing Then
      ' The table name is passed twice: once as the DataTable whose rows are read, and once as the
      ' database table that receives them.
      Return Me.ExecInsert(ds, "M_NkyShainShoyoShikyu", "M_NkyShainShoyoShikyu", dataVersion)
    Else
      Return Me.ExecInsert(ds, "M_NkyShainShoyoShikyu", "M_NkyShainShoyoShikyu", con, trans, dataVersion)
    End If


  End Function
#End Region

#Region "削除処理"
  ''' <summary>
  ''' 削除処理
  ''' </summary>
  ''' <param name="DataVersion"></param>
  ''' <param name="JimushoID"></param>
  ''' <param name="NaibuID"></param>
  ''' <param name="KanriID"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <returns></returns>
  ''' <remarks>パラメータの順序
  ''' 1:社員庶務情報(JimushoID, NaibuID, KanriID)
  ''' </remarks>
  Public Overloads Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal KanriID As Integer, ByVal Optional con As SqlConnection = Nothing, ByVal Optional trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainDac.DeleteInfo

    Dim paramColl As New ParameterCollection
    Dim sql As String

    sql = ""
    ' Removes every row with the exact JimushoID, NaibuID and KanriID. The method returns whatever
    ' ExecDelete returns.
    sql &= "DELETE FROM M_NkyShainShoyoShikyu "
    sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID = @KanriID "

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
  ''' Builds an untyped DataSet holding one empty table with the database table's name; the
  ''' integer-key select loads its rows into it. The table starts with no columns.
  ''' </summary>
  Private Function GetNkyShainShoyoShikyu() As DataSet
    Dim returnDataSet As New DataSet
    '庶務テーブルを追加
    Call returnDataSet.Tables.Add("M_NkyShainShoyoShikyu")

    Return returnDataSet
  End Function

  ''' <summary>
  ''' Factory for the list select. It returns the typed NkyShainShoyoShikyuData, whose table layout
  ''' comes from that class.
  ''' </summary>
  Private Function GetStrongTypeDataSet() As DataSet
    Return New NkyShainShoyoShikyuData
  End Function

#End Region

End Class

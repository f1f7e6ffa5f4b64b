Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
<ClassVersion("1.0.0")> _
Public Class NkyShainTsukinTeikiDac
  Inherits Framework.DataAccess.DacBase
  Implements INkyDac

  Shadows ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
    Get
      Return ("NkyShainTsukinTeikiData")
    End Get
  End Property

#Region "取得処理"
  ''' -----------------------------------------------------------------------------
  ''' <summary>
  ''' 社員動静歴データの取得処理
  ''' </summary>
  ''' <param name="JimushoID">事務所ID</param>
  ''' <param name="NaibuID">内部ID</param>
  ''' <param name="con">DBコネクション</param>
  ''' <param name="trans">トランザクション</param>
  ''' <param name="DataVersion">データバージョン</param>
  ''' <returns></returns>
  ''' <remarks>
  ''' </remarks>
  ''' -----------------------------------------------------------------------------
  Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                        Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
    Dim ParamColl As New ParameterCollection()
    Dim SqlSb As New StringBuilder

    Call ParamColl.Add("@JimushoID", JimushoID)
    Call ParamColl.Add("@NaibuID", NaibuID)

    SqlSb.Append(Me.GetSelectSQL(New NkyShainTsukinTeikiData, ParamColl, "M_NkyShainTsukinTeiki"))

    Dim returnDataSet As DataSet = Nothing

    'SELECT実行
    If con Is Nothing Then  'コネクションなしのケース
      returnDataSet = Me.ExecSelect(SqlSb.ToString(), ParamColl, AddressOf GetNkyShainTsukinTeiki, DataVersion)
    Else
      returnDataSet = Me.ExecSelect(con, trans, SqlSb.ToString(), ParamColl, AddressOf GetNkyShainTsukinTeiki, DataVersion)
    End If

    Return returnDataSet

  End Function
#End Region


#Region "登録処理"
  ''' <summary>
  ''' 登録処理
  ''' </summary>
  ''' <param name="ds"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <param name="DataVersion"></param>
  ''' <param name="UserId"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function InsertInfo(ByVal ds As DataSet, ByVal Optional con As SqlConnection = Nothing, ByVal Optional trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo

    '更新区分を設定する
    For Each dr As DataRow In ds.Tables("M_NkyShainTsukinTeiki").Rows
      dr.Item("LastUpdateUserID") = UserId
      dr.Item("LastUpdateTime") = DateTime.Now
    Next

    'データセットのレコードを対象テーブルへ追加
    If con Is Nothing Then
      Return Me.ExecInsert(ds, "M_NkyShainTsukinTeiki", "M_NkyShainTsukinTeiki", DataVersion)
    Else
      Return Me.ExecInsert(ds, "M_NkyShainTsukinTeiki", "M_NkyShainTsukinTeiki", con, trans, DataVersion)
    End If

  End Function

#End Region

#Region "削除処理"
  Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

    Dim paramColl As New ParameterCollection
    Dim sql As String

    sql = ""
    sql &= "DELETE FROM M_NkyShainTsukinTeiki "
    sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

    Call paramColl.Add("@JimushoID", JimushoID)
    Call paramColl.Add("@NaibuID", NaibuID)
    If con Is Nothing Then  'コネクションなしのケース
      Return MyBase.ExecDelete(sql, paramColl, DataVersion)
    Else
      Return MyBase.ExecDelete(con, trans, sql, paramColl, DataVersion)
    End If

  End Function
#End Region

#Region "DataSet作成処理"
  Private Function GetNkyShainTsukinTeiki() As DataSet
    Dim returnDataSet As New NkyShainTsukinTeikiData
    returnDataSet.CaseSensitive = True

    Return returnDataSet
  End Function
#End Region

#Region "更新処理"
  ''' <summary>
  ''' 更新処理
  ''' </summary>
  ''' <param name="ds"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <param name="dataVersion"></param>
  ''' <param name="userID"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function UpdateInfo(ByVal ds As DataSet, ByVal Optional con As SqlConnection = Nothing, ByVal Optional trans As SqlTransaction = Nothing, Optional ByVal dataVersion As Integer = 0, Optional ByVal userID As String = "") As Integer

    ' Replaces rows by key. Every stored row whose JimushoID, NaibuID, KanriID, TsukinTeikiID
    ' and StartYmd match an incoming row is deleted, and then all incoming rows are inserted.
    ' For example, if the dataset holds keys A and B and the table holds A and C, then A is
    ' replaced, B is added and C stays. Every step uses con and trans, because the temporary
    ' table exists only in that connection's session; without the caller's connection every
    ' step runs on one connection of its own.
    If con Is Nothing Then
      Return OnOwnConnection(Function(ownCon) UpdateInfo(ds, ownCon, Nothing, dataVersion, userID))
    End If
    Dim recordCount As Integer    '更新レコード数を保持する変数
    ' Holds only the five key columns of the rows visible through the source table's
    ' DefaultView. Duplicate keys are kept because distinct is False.
    Dim deleteDs As New DataSet
    Dim sqlSb As New StringBuilder(2000)

    ' 代理キーテーブル作成
    deleteDs.Tables.Add( _
      ds.Tables("M_NkyShainTsukinTeiki").DefaultView.ToTable( _
          "deleteTable", False, "JimushoID", "NaibuID", "KanriID", "TsukinTeikiID", "StartYmd"))
    ' A temporary table lasts as long as the session, so one left over from an earlier call on
    ' the same connection would make the SELECT INTO below fail.
    sqlSb.Append("IF OBJECT_ID('tempdb..#deleteNkyShainTsukinTeiki') IS NOT NULL DROP TABLE #deleteNkyShainTsukinTeiki ")

    ExecScalar(con, trans, sqlSb.ToString, New ParameterCollection, dataVersion)

    sqlSb.Remove(0, sqlSb.Length)
    ' TOP 0 copies the target table's column types without copying any rows, so the key columns
    ' compare with matching types in the DELETE.
    sqlSb.Append("SELECT TOP 0 JimushoID, NaibuID, KanriID, TsukinTeikiID, StartYmd INTO #deleteNkyShainTsukinTeiki FROM M_NkyShainTsukinTeiki ")

    ExecScalar(con, trans, sqlSb.ToString, New ParameterCollection, dataVersion)

    ExecInsert(deleteDs, "deleteTable", "#deleteNkyShainTsukinTeiki", con, trans, 0)

    sqlSb.Remove(0, sqlSb.Length)
    sqlSb.Append("DELETE FROM M_NkyShainTsukinTeiki ")
    sqlSb.Append("WHERE ")
    sqlSb.Append("EXISTS ")
    sqlSb.Append("( ")
    sqlSb.Append(" SELECT * FROM #deleteNkyShainTsukinTeiki ")
    sqlSb.Append(" WHERE M_NkyShainTsukinTeiki.JimushoID = #deleteNkyShainTsukinTeiki.JimushoID ")
    sqlSb.Append(" AND   M_NkyShainTsukinTeiki.NaibuID = #deleteNkyShainTsukinTeiki.NaibuID ")
    sqlSb.Append(" AND   M_NkyShainTsukinTeiki.KanriID = #deleteNkyShainTsukinTeiki.KanriID ")
    sqlSb.Append(" AND   M_NkyShainTsukinTeiki.TsukinTeikiID = #deleteNkyShainTsukinTeiki.TsukinTeikiID ")
    sqlSb.Append(" AND   M_NkyShainTsukinTeiki.StartYmd = #deleteNkyShainTsukinTeiki.StartYmd ")
    sqlSb.Append(") ")

    ExecDelete(con, trans, sqlSb.ToString, New ParameterCollection, dataVersion)

    '付与更新者、付与更新日を設定する
    For Each dr As DataRow In ds.Tables("M_NkyShainTsukinTeiki").Rows
      ' Every row gets this call's user and the client's local time, replacing whatever values
      ' the rows carried.
      dr.Item("LastUpdateUserID") = userID
      dr.Item("LastUpdateTime") = Now
    Next


    ' Only the insert count is returned, and the number of deleted rows is not reported. The
    ' temporary table stays in the session until the next call drops it or the connection
    ' closes.
    Return ExecInsert(ds, "M_NkyShainTsukinTeiki", "M_NkyShainTsukinTeiki", con, trans, dataVersion)

  End Function
#End Region

End Class

' Reads, inserts and deletes rows of the M_NkyShainToukyuRireki table for every KanriID under one
' JimushoID and NaibuID, as INkyDac defines. Selects and deletes are fixed SQL with two bound
' keys. Inserts run one hand-written INSERT per DataRow, reusing a single parameter collection
' whose values are overwritten for each row. Each method uses the DacBase Exec overload that takes
' con and trans when the caller passes a connection, and the overload without them when con is
' Nothing. Selected rows are loaded into the typed NkyShainToukyuRirekiData that
' GetNkyShainToukyuRireki creates.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
<ClassVersion("1.0.0")> _
Public Class NkyShainToukyuRirekiDac
  Inherits Framework.DataAccess.DacBase
  Implements INkyDac

  ''' <summary>
  ''' Shadows hides any base TypeDataSetId. The name matches the typed DataSet that
  ''' GetNkyShainToukyuRireki creates.
  ''' </summary>
  Shadows ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
    Get
      Return ("NkyShainToukyuRirekiData")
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
  ''' -----------------------------------------------------------------------------
  Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                        Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
    Dim ParamColl As New ParameterCollection()
    Dim SqlSb As New StringBuilder

    ' Reads every stored column, RowVersion included, for all KanriID values under the key pair.
    ' There is no ORDER BY, so row order is left to the database.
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

    Dim returnDataSet As DataSet = Nothing

    'SQL文で使うパラメータを追加
    Call ParamColl.Add("@JimushoID", JimushoID)
    Call ParamColl.Add("@NaibuID", NaibuID)
    'SELECT実行
    If con Is Nothing Then  'コネクションなしのケース
      ' GetNkyShainToukyuRireki is passed in to create the DataSet that receives the rows, so the
      ' result is a case-sensitive NkyShainToukyuRirekiData.
      returnDataSet = Me.ExecSelect(SqlSb.ToString(), ParamColl, AddressOf GetNkyShainToukyuRireki, DataVersion)
    Else
      ' Given con, trans is passed as well, so the read takes part in the caller's transaction.
      ' trans may be Nothing.
      returnDataSet = Me.ExecSelect(con, trans, SqlSb.ToString(), ParamColl, AddressOf GetNkyShainToukyuRireki, DataVersion)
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

    Dim paramColl As New ParameterCollection
    Dim sql As String
    Dim sqlSb As New StringBuilder

    Dim recordCnt As Integer    '登録レコード数を保持する変数

    ' INSERT文作成
    sqlSb.Append("INSERT INTO M_NkyShainToukyuRireki ")
    ' The column list leaves out RowVersion. LastUpdateTime is not a parameter but GETDATE(), so
    ' it takes the database server's clock at the moment each row is inserted, not the client's
    ' clock.
    sqlSb.Append("           (JimushoID ")
    sqlSb.Append("           ,NaibuID ")
    sqlSb.Append("           ,KanriID ")
    sqlSb.Append("           ,StartYmd ")
    sqlSb.Append("           ,EndYmd ")
    sqlSb.Append("           ,KenpoHoushu ")
    sqlSb.Append("           ,KounenHoushu ")
    sqlSb.Append("           ,KenpoToukyu ")
    sqlSb.Append("           ,KounenToukyu ")
    sqlSb.Append("           ,HeikinHoushu ")
    sqlSb.Append("           ,MikomiHoushuTsuka ")
    sqlSb.Append("           ,MikomiHoushuGenbutsu ")
    sqlSb.Append("           ,RirekiUpdateKbn ")
    sqlSb.Append("           ,Comment ")
    sqlSb.Append("           ,LastUpdateUserID ")
    sqlSb.Append("           ,LastUpdateTime) ")
    sqlSb.Append("     VALUES ")
    sqlSb.Append("           (@JimushoID ")
    sqlSb.Append("           ,@NaibuID ")
    sqlSb.Append("           ,@KanriID ")
    sqlSb.Append("           ,@StartYmd ")
    sqlSb.Append("           ,@EndYmd ")
    sqlSb.Append("           ,@KenpoHoushu ")
    sqlSb.Append("           ,@KounenHoushu ")
    sqlSb.Append("           ,@KenpoToukyu ")
    sqlSb.Append("           ,@KounenToukyu ")
    sqlSb.Append("           ,@HeikinHoushu ")
    sqlSb.Append("           ,@MikomiHoushuTsuka ")
    sqlSb.Append("           ,@MikomiHoushuGenbutsu ")
    sqlSb.Append("           ,@RirekiUpdateKbn ")
    sqlSb.Append("           ,@Comment ")
    sqlSb.Append("           ,@LastUpdateUserID ")
    sqlSb.Append("           ,GETDATE())")

    sql = sqlSb.ToString

    'パラメータを追加する  ※valueは後からセットする
    Call paramColl.Add("@JimushoID")
    ' Parameters are declared once without values and reused for every row. The loop below must
    ' assign each of them, or a value would carry over from the previous row.
    Call paramColl.Add("@NaibuID")
    Call paramColl.Add("@KanriID")
    Call paramColl.Add("@StartYmd")
    Call paramColl.Add("@EndYmd")
    Call paramColl.Add("@KenpoHoushu")
    Call paramColl.Add("@KounenHoushu")
    Call paramColl.Add("@KenpoToukyu")
    Call paramColl.Add("@KounenToukyu")
    Call paramColl.Add("@HeikinHoushu")
    Call paramColl.Add("@MikomiHoushuTsuka")
    Call paramColl.Add("@MikomiHoushuGenbutsu")
    Call paramColl.Add("@RirekiUpdateKbn")
    Call paramColl.Add("@Comment")
    Call paramColl.Add("@LastUpdateUserID")

    ' The count returned is the sum of what each ExecInsert call returns. With an empty table, no
    ' SQL runs and 0 comes back. If the table is missing, ds.Tables returns Nothing and the loop
    ' throws.
    recordCnt = 0
    For Each dr As DataRow In ds.Tables("M_NkyShainToukyuRireki").Rows

      ' Values are copied straight from the DataRow, so DBNull and the row's own types reach the
      ' parameters unchanged.
      paramColl("@JimushoID").Value = dr("JimushoID")
      paramColl("@NaibuID").Value = dr("NaibuID")
      paramColl("@KanriID").Value = dr("KanriID")
      paramColl("@StartYmd").Value = dr("StartYmd")
      paramColl("@EndYmd").Value = dr("EndYmd")
      paramColl("@KenpoHoushu").Value = dr("KenpoHoushu")
      paramColl("@KounenHoushu").Value = dr("KounenHoushu")
      paramColl("@KenpoToukyu").Value = dr("KenpoToukyu")
      paramColl("@KounenToukyu").Value = dr("KounenToukyu")
      paramColl("@HeikinHoushu").Value = dr("HeikinHoushu")
      paramColl("@MikomiHoushuTsuka").Value = dr("MikomiHoushuTsuka")
      paramColl("@MikomiHoushuGenbutsu").Value = dr("MikomiHoushuGenbutsu")
      paramColl("@RirekiUpdateKbn").Value = dr("RirekiUpdateKbn")
      paramColl("@Comment").Value = dr("Comment")
      ' LastUpdateUserID comes from the UserId argument, not from the row, so every inserted row
      ' gets the same user. The default empty string is written as it is.
      paramColl("@LastUpdateUserID").Value = UserId

      If con Is Nothing Then  'コネクションなしのケース
        ' Each row is a separate ExecInsert call. Passing con and trans is what puts all of them
        ' under the caller's transaction. An exception on one row stops the loop, and later rows
        ' are not inserted.
        recordCnt = recordCnt + ExecInsert(sql, paramColl, DataVersion)
      Else
        recordCnt = recordCnt + ExecInsert(con, trans, sql, paramColl, DataVersion)
      End If
    Next

    '登録レコード数を返す
    Return recordCnt

  End Function

#End Region

#Region "削除処理"
  ''' <summary>
  ''' 削除処理
  ''' </summary>
  ''' <param name="JimushoID"></param>
  ''' <param name="NaibuID"></param>
  ''' <param name="DataVersion"></param>
  ''' <param name="con"></param>
  ''' <param name="trans"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                     Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

    Dim paramColl As New ParameterCollection
    Dim sql As String

    sql = ""
    ' Deletes all rows under the key pair, whatever their KanriID. The method returns ExecDelete's
    ' result.
    sql &= "DELETE FROM M_NkyShainToukyuRireki "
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
  ''' <summary>
  ''' DataSet取得処理
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetNkyShainToukyuRireki() As DataSet
    ' Creates the typed DataSet that SelectInfo fills. CaseSensitive = True makes string
    ' comparisons in its tables, such as DataTable.Select filters and unique constraints, tell
    ' upper case from lower case.
    Dim returnDataSet As New NkyShainToukyuRirekiData
    returnDataSet.CaseSensitive = True

    Return returnDataSet
  End Function

#End Region

End Class

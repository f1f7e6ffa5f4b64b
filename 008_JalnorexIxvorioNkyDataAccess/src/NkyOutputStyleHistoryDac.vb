' Reads, inserts and deletes dated rows of the output style master table M_NkyOutputStyle through
' the INkyHistoryDac interface. Each row is valid from StartYmd through EndYmd. SelectInfo and
' DeleteInfo pick the rows whose period contains a given day in yyyyMMdd text. InsertInfo writes
' each row that is not in the Deleted state with its own INSERT statement. Each method runs on the
' caller's connection and transaction when one is passed, and through the base class alone
' otherwise.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient

''' <summary>
''' 出力帳票スタイルマスタ履歴データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyOutputStyleHistoryDac
  Inherits DacBase
  Implements INkyHistoryDac

  ''' <summary>
  ''' 型付データセットID
  ''' </summary>
  ''' <value></value>
  ''' <returns>データセットID</returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TypeDataSetId() As String Implements INkyHistoryDac.TypeDataSetId
    Get
      ' This is the same ID as in NkyOutputStyleDac, so results holding rows from either class
      ' look up the one NkyOutputStyleData dataset.
      Return "NkyOutputStyleData"
    End Get
  End Property

#Region "SelectInfo 出力帳票スタイルマスタ履歴データ取得(過去)"
  ''' <summary>
  ''' 出力帳票スタイルマスタ履歴データを取得する。
  ''' </summary>
  ''' <param name="JimushoID">事務所ＩＤ</param>
  ''' <param name="NaibuID">内部管理ＩＤ</param>
  ''' <param name="StartYmd">指定年月日(yyyyMMdd形式)</param>
  ''' <returns>取得データ</returns>
  ''' <remarks>指定された日付の履歴データを返す</remarks>
  Public Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             ByVal StartYmd As String, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0 _
                             ) As DataSet Implements INkyHistoryDac.SelectInfo

    Dim prmList As New ParameterCollection
    Dim s As New StringBuilder

    ' SQL文
    s.Append("SELECT JimushoID ")
    s.Append("      ,NaibuID ")
    s.Append("      ,OutputStyleType ")
    s.Append("      ,OutputStyleCode ")
    s.Append("      ,StartYmd ")
    s.Append("      ,EndYmd ")
    s.Append("      ,OutputStyleName ")
    s.Append("      ,OutputStyleKbn ")
    s.Append("      ,OutputStyleValue ")
    s.Append("      ,RowVersion ")
    s.Append("      ,LastUpdateUserID ")
    s.Append("      ,LastUpdateTime ")
    s.Append("  FROM M_NkyOutputStyle ")
    s.Append("  WHERE JimushoID = @JimushoID ")
    s.Append("  AND NaibuID = @NaibuID ")
    ' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals the given day is
    ' returned. If periods overlap, more than one row per style type and code can come back.
    s.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")

    Dim sqlStr As String = s.ToString()

    ' パラメータ追加
    prmList.Add("@JimushoID", JimushoID)
    prmList.Add("@NaibuID", NaibuID)
    ' The argument named StartYmd is bound to @GyomuDate. It is tested against the whole period,
    ' not matched to the start column.
    prmList.Add("@GyomuDate", StartYmd)

    If con Is Nothing Then
      Return ExecSelect(sqlStr, prmList, AddressOf GetStdDataSet, DataVersion)
    Else
      Return ExecSelect(con, trans, sqlStr, prmList, AddressOf GetStdDataSet, DataVersion)
    End If

  End Function
#End Region

  ''' <summary>
  ''' 取得用データセット
  ''' </summary>
  ''' <returns>データセット</returns>
  ''' <remarks></remarks>
  Private Function GetStdDataSet() As DataSet
    Dim ds As New NkyOutputStyleData
    ' Case sensitivity on the whole dataset makes string comparisons inside it, such as filters
    ' and key lookups, tell upper and lower case apart.
    ds.CaseSensitive = True
    Return ds
  End Function

#Region "InsertInfo 出力帳票スタイルマスタ履歴データ追加"

  ''' <summary>
  ''' 出力帳票スタイルマスタ履歴に追加をする。
  ''' </summary>
  ''' <param name="ds">出力帳票スタイルマスタ履歴データセット</param>
  ''' <returns>更新件数</returns>
  ''' <remarks>データセットに押されている印により更新を行う</remarks>
  Public Function InsertInfo(ByVal ds As DataSet, _
                             Optional ByVal con As SqlConnection = Nothing, _
                             Optional ByVal trans As SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0, _
                             Optional ByVal UserID As String = ""
                             ) As Integer Implements INkyHistoryDac.InsertInfo

    ' Parameters are declared once without values and filled per row below. RowVersion is not
    ' among the inserted columns, so the statement gives it no value.
    Dim prmList As New ParameterCollection
    Dim strSQL As New StringBuilder

    'SQL文の設定
    strSQL.Append("INSERT INTO M_NkyOutputStyle ")
    strSQL.Append("           (JimushoID ")
    strSQL.Append("           ,NaibuID ")
    strSQL.Append("           ,OutputStyleType ")
    strSQL.Append("           ,OutputStyleCode ")
    strSQL.Append("           ,StartYmd ")
    strSQL.Append("           ,EndYmd ")
    strSQL.Append("           ,OutputStyleName ")
    strSQL.Append("           ,OutputStyleKbn ")
    strSQL.Append("           ,OutputStyleValue ")
    strSQL.Append("           ,LastUpdateUserID ")
    strSQL.Append("           ,LastUpdateTime) ")
    strSQL.Append("     VALUES ")
    strSQL.Append("           (@JimushoID ")
    strSQL.Append("           ,@NaibuID ")
    strSQL.Append("           ,@OutputStyleType ")
    strSQL.Append("           ,@OutputStyleCode ")
    strSQL.Append("           ,@StartYmd ")
    strSQL.Append("           ,@EndYmd ")
    strSQL.Append("           ,@OutputStyleName ")
    strSQL.Append("           ,@OutputStyleKbn ")
    strSQL.Append("           ,@OutputStyleValue ")
    strSQL.Append("           ,@LastUpdateUserID ")
    ' LastUpdateTime comes from the database server clock at insert time, not from the row.
    strSQL.Append("           ,GETDATE()) ")

    Dim sql As String = strSQL.ToString

    ' パラメータの設定
    prmList.Add("@JimushoID")
    prmList.Add("@NaibuID")
    prmList.Add("@OutputStyleType")
    prmList.Add("@OutputStyleCode")
    prmList.Add("@StartYmd")
    prmList.Add("@EndYmd")
    prmList.Add("@OutputStyleName")
    prmList.Add("@OutputStyleKbn")
    prmList.Add("@OutputStyleValue")
    prmList.Add("@LastUpdateUserID")

    Dim result As Integer = 0

    ' The same parameter objects are reused for every row. Each row is inserted except rows
    ' in the Deleted state. Without a caller
    ' transaction, rows inserted before a failing row are not undone here.
    For Each dr As DataRow In ds.Tables("M_NkyOutputStyle").Rows
      If dr.RowState = DataRowState.Deleted Then Continue For
      ' パラメータにデータセットより取得した値を設定
      prmList.Item("@JimushoID").Value = dr("JimushoID")
      prmList.Item("@NaibuID").Value = dr("NaibuID")
      prmList.Item("@OutputStyleType").Value = dr("OutputStyleType")
      prmList.Item("@OutputStyleCode").Value = dr("OutputStyleCode")
      prmList.Item("@StartYmd").Value = dr("StartYmd")
      prmList.Item("@EndYmd").Value = dr("EndYmd")
      prmList.Item("@OutputStyleName").Value = dr("OutputStyleName")
      prmList.Item("@OutputStyleKbn").Value = dr("OutputStyleKbn")
      prmList.Item("@OutputStyleValue").Value = dr("OutputStyleValue")
      '最終更新者
      prmList.Item("@LastUpdateUserID").Value = UserID

      If con Is Nothing Then
        ' Each statement's count is added, so the result is the total number of rows inserted. An
        ' empty table or an all-deleted table gives zero.
        result += ExecInsert(sql, prmList, DataVersion)
      Else
        result += ExecInsert(con, trans, sql, prmList, DataVersion)
      End If
    Next

    Return result

  End Function

#End Region

#Region "DeleteInfo 出力帳票スタイルマスタ履歴を削除する"
  ''' <summary>
  ''' 出力帳票スタイルマスタ履歴の削除を行う。
  ''' </summary>
  ''' <param name="JimushoID">事務所ＩＤ</param>
  ''' <param name="NaibuID">内部管理ＩＤ</param>
  ''' <param name="StartYmd">指定年月日(yyyyMMdd形式)</param>
  ''' <returns>更新件数</returns>
  ''' <remarks>指定された年月日を期間に含む履歴データを削除する</remarks>
  Public Function DeleteInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             ByVal StartYmd As String, _
                             Optional ByVal con As SqlConnection = Nothing, _
                             Optional ByVal trans As SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0 _
                             ) As Integer Implements INkyHistoryDac.DeleteInfo
    '---------------------------------------------
    ' パラメータ設定
    Dim prmList As New ParameterCollection
    Dim strSQL As String = ""

    strSQL = ""
    ' Only rows whose period contains the given day are removed; rows for the same pair in other
    ' periods remain.
    strSQL &= "DELETE FROM M_NkyOutputStyle "
    strSQL &= "  WHERE JimushoID = @JimushoID "
    strSQL &= "  AND NaibuID = @NaibuID "
    strSQL &= "  AND @GyomuDate BETWEEN StartYmd AND EndYmd "

    ' パラメータの設定
    prmList.Add("@JimushoID")
    prmList.Add("@NaibuID")
    prmList.Add("@GyomuDate")

    Dim result As Integer = 0

    ' パラメータにtargetValueを設定
    prmList.Item("@JimushoID").Value = JimushoID
    prmList.Item("@NaibuID").Value = NaibuID
    ' As in SelectInfo, the StartYmd argument is the day being tested, inclusive of both period
    ' ends.
    prmList.Item("@GyomuDate").Value = StartYmd

    If con Is Nothing Then
      result += ExecDelete(strSQL, prmList, DataVersion)
    Else
      result += ExecDelete(con, trans, strSQL, prmList, DataVersion)
    End If

    Return result

  End Function

#End Region

End Class

' Reads and writes the output style master table M_NkyOutputStyle for one pair of office ID and
' internal ID. SelectInfo, InsertInfo and DeleteInfo form the INkyDac set that the print style
' entry code uses. That code loads every row of the pair and replaces them by deleting, then
' inserting, inside one transaction. SelectOutputStyleInfo and the two update methods work on rows
' narrowed further by style type or code. Each public method runs through the base class alone
' when no connection is given, or on the caller's connection and transaction when one is.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient

''' <summary>
''' 出力帳票スタイルマスタデータアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyOutputStyleDac
  Inherits DacBase
  Implements INkyDac

  ''' <summary>
  ''' 型付データセットID
  ''' </summary>
  ''' <value></value>
  ''' <returns>データセットID</returns>
  ''' <remarks></remarks>
  Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
    Get
      ' Result classes pass this key to FindDataset, so it must name the typed dataset
      ' NkyOutputStyleData that GetStdDataSet creates.
      Return "NkyOutputStyleData"
    End Get
  End Property

  '*******************************************************************************
  '  データセット取得メソッド
  '*******************************************************************************

#Region "SelectInfo 出力帳票スタイルマスタデータ取得"
  ''' <summary>
  ''' 出力帳票スタイルマスタデータを取得する。
  ''' </summary>
  ''' <param name="JimushoID">事務所ＩＤ</param>
  ''' <param name="NaibuID">内部管理ＩＤ</param>
  ''' <returns>取得データ</returns>
  ''' <remarks>指定された事務所・内部管理ＩＤのデータを返す</remarks>
  Public Function SelectInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0 _
                             ) As DataSet Implements INkyDac.SelectInfo

    ' Unlike the history class, this select applies no date filter. Every row of the office and
    ' internal ID pair is returned, whatever its start and end dates.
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

    Dim sqlStr As String = s.ToString()

    ' パラメータ追加
    prmList.Add("@JimushoID", JimushoID)
    prmList.Add("@NaibuID", NaibuID)

    ' With no connection the base class select runs on its own; otherwise the query joins the
    ' caller's connection and transaction. The factory passed here decides which empty dataset the
    ' rows are loaded into.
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
    ' Case sensitivity on the whole dataset makes string comparisons inside it, such as row
    ' filters and key lookups, tell upper and lower case apart.
    Dim ds As New NkyOutputStyleData
    ds.CaseSensitive = True
    Return ds
  End Function

#Region "InsertInfo 出力帳票スタイルマスタデータ追加"

  ''' <summary>
  ''' 出力帳票スタイルマスタに追加をする。
  ''' </summary>
  ''' <param name="ds">出力帳票スタイルマスタデータセット</param>
  ''' <returns>更新件数</returns>
  ''' <remarks>データセットに押されている印により更新を行う</remarks>
  Public Function InsertInfo(ByVal ds As DataSet, _
                             Optional ByVal con As SqlConnection = Nothing, _
                             Optional ByVal trans As SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0, _
                             Optional ByVal UserID As String = ""
                             ) As Integer Implements INkyDac.InsertInfo

    ' One timestamp taken from the local clock is shared by every row, so all rows written in one
    ' call carry the same LastUpdateTime.
    Dim dt As DateTime = Date.Now

    ' If the dataset has no table named M_NkyOutputStyle, the table lookup yields Nothing and
    ' reading its Rows fails with a null reference.
    For Each dr As DataRow In ds.Tables("M_NkyOutputStyle").Rows
      '最終更新者
      dr("LastUpdateUserID") = UserID
      '最終更新時刻
      dr("LastUpdateTime") = dt
    Next

    If con Is Nothing Then
      ' The dataset itself is handed to the base class insert along with the table name. This
      ' differs from the history class, which builds an INSERT per row.
      Return ExecInsert(ds, "M_NkyOutputStyle", "M_NkyOutputStyle", DataVersion)
    Else
      Return ExecInsert(ds, "M_NkyOutputStyle", "M_NkyOutputStyle", con, trans, DataVersion)
    End If
  End Function
#End Region

#Region "DeleteInfo 出力帳票スタイルマスタを削除する"
  ''' <summary>
  ''' 出力帳票スタイルマスタの削除を行う。
  ''' </summary>
  ''' <param name="JimushoID">事務所ＩＤ</param>
  ''' <param name="NaibuID">内部管理ＩＤ</param>
  ''' <returns>更新件数</returns>
  ''' <remarks>指定された事務所・内部管理ＩＤのデータを削除する</remarks>
  Public Function DeleteInfo(ByVal JimushoID As String, _
                             ByVal NaibuID As Integer, _
                             Optional ByVal con As SqlConnection = Nothing, _
                             Optional ByVal trans As SqlTransaction = Nothing, _
                             Optional ByVal DataVersion As Integer = 0 _
                             ) As Integer Implements INkyDac.DeleteInfo
    '---------------------------------------------
    ' パラメータ設定
    Dim prmList As New ParameterCollection
    Dim strSQL As String = ""

    strSQL = ""
    ' Every row of the pair is removed regardless of style type, code or period. A caller that
    ' deletes and then inserts therefore replaces the whole set for that pair.
    strSQL &= "DELETE FROM M_NkyOutputStyle "
    strSQL &= "  WHERE JimushoID = @JimushoID "
    strSQL &= "  AND NaibuID = @NaibuID "

    ' パラメータの設定
    prmList.Add("@JimushoID")
    prmList.Add("@NaibuID")

    Dim result As Integer = 0

    ' パラメータにtargetValueを設定
    prmList.Item("@JimushoID").Value = JimushoID
    prmList.Item("@NaibuID").Value = NaibuID

    If con Is Nothing Then
      ' The count is whatever the base class reports as deleted, which is zero when the pair had
      ' no rows.
      result += ExecDelete(strSQL, prmList, DataVersion)
    Else
      result += ExecDelete(con, trans, strSQL, prmList, DataVersion)
    End If

    Return result

  End Function
#End Region

#Region "メソッド追加"

  ''' <summary>
  ''' 出力帳票スタイルマスタデータ取得(追加専用)
  ''' </summary>
  ''' <returns>取得データ</returns>
  ''' <remarks></remarks>
  Public Function SelectOutputStyleInfo(ByVal jimushoID As String, _
                                        ByVal naibuID As Integer, _
                                        ByVal outputStyleType As Integer, _
                                        ByVal outputStyleCode As String, _
                                        Optional ByVal con As SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlTransaction = Nothing, _
                                        Optional ByVal dataVersion As Integer = 0 _
                                        ) As NkyOutputStyleData

    ' Narrows the select to one style type and code within the pair. With no date condition, all
    ' periods of that type and code are returned.
    Dim prmList As New ParameterCollection
    Dim s As New StringBuilder

    s.Append("SELECT JimushoID")
    s.Append("      ,NaibuID")
    s.Append("      ,OutputStyleType")
    s.Append("      ,OutputStyleCode")
    s.Append("      ,StartYmd")
    s.Append("      ,EndYmd")
    s.Append("      ,OutputStyleName")
    s.Append("      ,OutputStyleKbn")
    s.Append("      ,OutputStyleValue")
    s.Append("      ,RowVersion")
    s.Append("      ,LastUpdateUserID")
    s.Append("      ,LastUpdateTime")
    s.Append(" FROM M_NkyOutputStyle")
    s.Append(" WHERE ")
    s.Append("     JimushoID = @JimushoID")
    s.Append("     AND NaibuID = @NaibuID")
    s.Append("     AND OutputStyleType = @OutputStyleType")
    s.Append("     AND OutputStyleCode = @OutputStyleCode")

    prmList.Add("@JimushoID", jimushoID)
    prmList.Add("@NaibuID", naibuID)
    prmList.Add("@OutputStyleType", outputStyleType)
    prmList.Add("@OutputStyleCode", outputStyleCode)

    If con Is Nothing Then
      ' DirectCast succeeds only because GetNkyOutputStyleData creates an NkyOutputStyleData. A
      ' factory returning another dataset type would fail here with an invalid cast.
      Return DirectCast(ExecSelect(s.ToString(), prmList _
                                   , AddressOf GetNkyOutputStyleData _
                                   , dataVersion), NkyOutputStyleData)
    Else
      Return DirectCast(ExecSelect(con, trans, s.ToString(), prmList _
                                   , AddressOf GetNkyOutputStyleData _
                                   , dataVersion), NkyOutputStyleData)
    End If
  End Function

  ''' <summary>
  ''' NkyOutputStyle用(更新時)
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function GetNkyOutputStyleData() As DataSet
    Dim ds As New NkyOutputStyleData
    ' Case sensitivity is set on the M_NkyOutputStyle table only, not on the whole dataset as
    ' GetStdDataSet does.
    ds.M_NkyOutputStyle.CaseSensitive = True
    Return ds
  End Function

  ''' <summary>
  ''' 出力帳票スタイルデータ(データ属性)出力設定を更新する。
  ''' </summary>
  ''' <param name="jimushoID">事務所ＩＤ</param>
  ''' <param name="naibuID">内部管理ＩＤ</param>
  ''' <param name="outputStyleType">出力スタイルタイプ</param>
  ''' <param name="outputStyleCode">出力スタイルコード</param>
  ''' <param name="ds">出力帳票スタイルデータセット</param>
  ''' <returns>更新件数</returns>
  ''' <remarks></remarks>
  Public Function UpdateOutputStyleValue(ByVal jimushoID As String, _
                                         ByVal naibuID As Integer, _
                                         ByVal outputStyleType As Integer, _
                                         ByVal outputStyleCode As String, _
                                         ByVal ds As NkyOutputStyleData, _
                                         Optional ByVal con As SqlConnection = Nothing, _
                                         Optional ByVal trans As SqlTransaction = Nothing, _
                                         Optional ByVal dataVersion As Integer = 0, _
                                         Optional ByVal userID As String = "" _
                                         ) As Integer

    Dim prmList As New ParameterCollection
    Dim s As New StringBuilder

    ' Overwrites the value column of every row matching the pair, style type and code, across all
    ' of their periods.
    s.Append("UPDATE M_NkyOutputStyle")
    s.Append(" SET OutputStyleValue = @OutputStyleValue")
    s.Append("    ,LastUpdateUserID = @LastUpdateUserID")
    ' The timestamp comes from the database server clock, while InsertInfo stamps the local time.
    s.Append("    ,LastUpdateTime = GETDATE()")
    s.Append(" WHERE ")
    s.Append("     JimushoID = @JimushoID")
    s.Append("     AND NaibuID = @NaibuID")
    s.Append("     AND OutputStyleType = @OutputStyleType")
    s.Append("     AND OutputStyleCode = @OutputStyleCode")

    prmList.Add("@JimushoID", jimushoID)
    prmList.Add("@NaibuID", naibuID)
    prmList.Add("@OutputStyleType", outputStyleType)
    prmList.Add("@OutputStyleCode", outputStyleCode)
    ' Only the first row of the passed dataset supplies the new value, and any further rows are
    ' ignored. An empty M_NkyOutputStyle table makes this index throw.
    prmList.Add("@OutputStyleValue", ds.M_NkyOutputStyle(0).NOutputStyleValue)
    prmList.Add("@LastUpdateUserID", userID)

    If con Is Nothing Then
      ' Returns the number of rows the base class reports as updated, which is zero when no row
      ' matches.
      Return Me.ExecUpdate(s.ToString(), prmList, dataVersion)
    Else
      Return Me.ExecUpdate(con, trans, s.ToString(), prmList, dataVersion)
    End If
  End Function

  ''' <summary>
  ''' 出力帳票スタイルデータ(区分値)出力設定を更新する。
  ''' </summary>
  ''' <param name="jimushoID">事務所ＩＤ</param>
  ''' <param name="naibuID">内部管理ＩＤ</param>
  ''' <param name="outputStyleCode">出力スタイルコード</param>
  ''' <param name="outputStyleKbn">出力設定区分</param>
  ''' <returns>更新件数</returns>
  ''' <remarks></remarks>
  Public Function UpdateOutputStyleKbn(ByVal jimushoID As String, _
                                       ByVal naibuID As Integer, _
                                       ByVal outputStyleCode As String, _
                                       ByVal outputStyleKbn As String, _
                                       Optional ByVal con As SqlConnection = Nothing, _
                                       Optional ByVal trans As SqlTransaction = Nothing, _
                                       Optional ByVal dataVersion As Integer = 0, _
                                       Optional ByVal userID As String = ""
                                       ) As Integer

    Dim prmList As New ParameterCollection
    Dim s As New StringBuilder

    ' Style type is not part of the condition, so every row of the pair with this code changes,
    ' whatever its type or period.
    s.Append("UPDATE M_NkyOutputStyle")
    s.Append(" SET OutputStyleKbn = @OutputStyleKbn")
    s.Append("    ,LastUpdateUserID = @LastUpdateUserID")
    s.Append("    ,LastUpdateTime = GETDATE()")
    s.Append(" WHERE ")
    s.Append("     JimushoID = @JimushoID")
    s.Append("     AND NaibuID = @NaibuID")
    s.Append("     AND OutputStyleCode = @OutputStyleCode")

    prmList.Add("@JimushoID", jimushoID)
    prmList.Add("@NaibuID", naibuID)
    prmList.Add("@OutputStyleCode", outputStyleCode)
    prmList.Add("@OutputStyleKbn", outputStyleKbn)
    ' The user ID argument is stored as given into LastUpdateUserID.
    prmList.Add("@LastUpdateUserID", userID)

    If con Is Nothing Then
      Return Me.ExecUpdate(s.ToString(), prmList, dataVersion)
    Else
      ' The count is the number of matching rows updated, which can be more than one for a single
      ' code.
      Return Me.ExecUpdate(con, trans, s.ToString(), prmList, dataVersion)
    End If

  End Function

#End Region

End Class

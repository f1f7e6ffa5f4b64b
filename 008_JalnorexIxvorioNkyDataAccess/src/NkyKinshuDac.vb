' Reads, inserts and deletes M_NkyKinshu rows for one office (JimushoID) and client (NaibuID)
' through DacBase helpers. NkyKinshuDac works on every row for that pair. NkyKinshuHistoryDac
' narrows reads and deletes to rows whose StartYmd–EndYmd period covers a given date and whose
' KinshuUseFlg is 1. Both report the same TypeDataSetId, so callers keyed on that ID put either
' class's result in the same slot. Each method takes an optional connection and transaction: with
' no connection it uses the base-class overload without one, otherwise it runs on the caller's
' connection and transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' 健保金種DACクラス
''' </summary>
<ClassVersionAttribute("11.0.0")> _
Public Class NkyKinshuDac
Inherits Ixvorio.Framework.DataAccess.DacBase
Implements INkyDac

''' <summary>
''' データセットIDを取得します
''' </summary>
Public ReadOnly Property TypeDataSetId As String Implements INkyDac.TypeDataSetId
Get
' Callers look up their target DataSet by this string; NkyKinshuHistoryDac returns the same value.
Return "NkyKinshuData"
End Get
End Property



''' <summary>
''' 健保金種情報を取得します
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">内部ID</param>
''' <returns>健保金種情報</returns>
Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
' There is no date or flag filter, so rows of every period and every KinshuUseFlg value come back.
Dim paramList As New ParameterCollection
Dim sql As New StringBuilder

sql.Append("SELECT JimushoID ")
sql.Append("      ,NaibuID ")
sql.Append("      ,KinshuID ")
sql.Append("      ,StartYmd ")
sql.Append("      ,EndYmd ")
sql.Append("      ,Kinshu ")
sql.Append("      ,KinshuUseFlg ")
sql.Append("      ,RowVersion ")
sql.Append("      ,LastUpdateUserID ")
sql.Append("      ,LastUpdateTime ")
sql.Append("  FROM M_NkyKinshu ")
sql.Append("  WHERE JimushoID = @JimushoID ")
sql.Append("  AND NaibuID = @NaibuID ")


Dim strSql As String
strSql = sql.ToString

'パラメタ
paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)

' Only con decides which overload runs; trans is passed as given, even when it is Nothing.
' GetKinshuDataSet is handed over as a delegate so that ExecSelect is given the typed
' NkyKinshuData.
If con Is Nothing Then
Return ExecSelect(strSql, paramList, AddressOf GetKinshuDataSet, DataVersion)
Else
Return ExecSelect(con, trans, strSql, paramList, AddressOf GetKinshuDataSet, DataVersion)
End If
End Function

''' <summary>
''' CaseSensitive = True makes string comparisons inside the DataSet, such as DataTable.Select and
''' unique constraints, case-sensitive.
''' </summary>
Private Function GetKinshuDataSet() As DataSet
Dim ds As New NkyKinshuData

ds.CaseSensitive = True

Return ds
End Function

''' <summary>
''' 健保金種情報を追加します
''' </summary>
''' <param name="ds">健保金種情報</param>
''' <returns>登録件数</returns>
Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0, Optional UserID As String = "") As Integer Implements INkyDac.InsertInfo
'登録日時
Dim now As DateTime = DateTime.Now

Dim Row As DataRow
' Every row is stamped with UserID and one shared timestamp, which also changes the caller's
' DataSet. If the table is absent, Tables returns Nothing and the loop throws.
For Each Row In ds.Tables("M_NkyKinshu").Rows
Row("LastUpdateUserID") = UserID
Row("LastUpdateTime") = now
Next


If con Is Nothing Then
' The whole DataSet goes to the base-class ExecInsert with M_NkyKinshu named twice, and its count
' is returned unchanged.
Return MyBase.ExecInsert(ds, "M_NkyKinshu", "M_NkyKinshu", DataVersion)
Else
Return MyBase.ExecInsert(ds, "M_NkyKinshu", "M_NkyKinshu", con, trans, DataVersion)
End If


End Function


''' <summary>
''' 健保金種情報を削除します
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">内部ID</param>
''' <return>削除件数</return>
Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
' Removes every M_NkyKinshu row for the office and client, whatever its dates or flag.
Dim paramList As New Ixvorio.Framework.DataAccess.DacBase.ParameterCollection
Dim sqlCmd As String = ""

sqlCmd &= "DELETE FROM M_NkyKinshu "
sqlCmd &= "  WHERE JimushoID = @JimushoID "
sqlCmd &= "  AND NaibuID = @NaibuID "


paramList.Add("@JimushoID")
paramList.Add("@NaibuID")


' intDac starts at 0 and receives one ExecDelete count, so the method returns exactly that count.
Dim intDac As Integer = 0
paramList.Items("@JimushoID").Value = JimushoID
paramList.Items("@NaibuID").Value = NaibuID
If con Is Nothing Then
intDac = intDac + ExecDelete(sqlCmd, paramList, DataVersion)
Else
intDac = intDac + ExecDelete(con, trans, sqlCmd, paramList, DataVersion)
End If

Return intDac
End Function

End Class


''' <summary>
''' 健保金種履歴DACクラス
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyKinshuHistoryDac
Inherits Ixvorio.Framework.DataAccess.DacBase
Implements INkyHistoryDac

''' <summary>
''' データセットIDを取得します
''' </summary>
Public ReadOnly Property TypeDataSetId As String Implements INkyHistoryDac.TypeDataSetId
Get
Return "NkyKinshuData"
End Get
End Property



''' <summary>
''' 健保金種履歴情報を取得します
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">内部ID</param>
''' <param name="StartYmd">開始年月日</param>
''' <returns>健保金種履歴情報</returns>
Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As DataSet Implements INkyHistoryDac.SelectInfo
Dim paramList As New ParameterCollection
Dim sql As New StringBuilder

sql.Append("SELECT JimushoID ")
sql.Append("      ,NaibuID ")
sql.Append("      ,KinshuID ")
sql.Append("      ,StartYmd ")
sql.Append("      ,EndYmd ")
sql.Append("      ,Kinshu ")
sql.Append("      ,KinshuUseFlg ")
sql.Append("      ,RowVersion ")
sql.Append("      ,LastUpdateUserID ")
sql.Append("      ,LastUpdateTime ")
sql.Append("  FROM M_NkyKinshu ")
sql.Append("  WHERE JimushoID = @JimushoID ")
sql.Append("  AND NaibuID = @NaibuID ")
' BETWEEN is inclusive at both ends, so a row still matches when the passed value equals its
' StartYmd or its EndYmd.
sql.Append("  AND @GyomuDate BETWEEN StartYmd AND EndYmd ")
sql.Append("  AND KinshuUseFlg = 1 ")


Dim strSql As String
strSql = sql.ToString

'パラメタ
paramList.Add("@JimushoID", JimushoID)
paramList.Add("@NaibuID", NaibuID)
' The StartYmd argument is bound to @GyomuDate. It is the date tested against each row's period,
' not a value compared with the StartYmd column.
paramList.Add("@GyomuDate", StartYmd)

If con Is Nothing Then
Return ExecSelect(strSql, paramList, AddressOf GetKinshuDataSet, DataVersion)
Else
Return ExecSelect(con, trans, strSql, paramList, AddressOf GetKinshuDataSet, DataVersion)
End If
End Function

''' <summary>
''' Same typed, case-sensitive NkyKinshuData factory as in NkyKinshuDac.
''' </summary>
Private Function GetKinshuDataSet() As DataSet
Dim ds As New NkyKinshuData

ds.CaseSensitive = True

Return ds
End Function

''' <summary>
''' 健保金種履歴情報を追加します
''' </summary>
''' <param name="ds">健保金種情報</param>
''' <returns>登録件数</returns>
Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0, Optional UserID As String = "") As Integer Implements INkyHistoryDac.InsertInfo
' Unlike NkyKinshuDac, this method inserts row by row with its own SQL instead of handing the
' DataSet to the base class.
Dim paramList As New Ixvorio.Framework.DataAccess.DacBase.ParameterCollection
Dim sqlCmd As New StringBuilder

sqlCmd.Append("INSERT INTO M_NkyKinshu ")
sqlCmd.Append("           (JimushoID ")
sqlCmd.Append("           ,NaibuID ")
sqlCmd.Append("           ,KinshuID ")
sqlCmd.Append("           ,StartYmd ")
sqlCmd.Append("           ,EndYmd ")
sqlCmd.Append("           ,Kinshu ")
sqlCmd.Append("           ,KinshuUseFlg ")
sqlCmd.Append("           ,LastUpdateUserID ")
sqlCmd.Append("           ,LastUpdateTime) ")
sqlCmd.Append("     VALUES ")
sqlCmd.Append("           (@JimushoID ")
sqlCmd.Append("           ,@NaibuID ")
sqlCmd.Append("           ,@KinshuID ")
sqlCmd.Append("           ,@StartYmd ")
sqlCmd.Append("           ,@EndYmd ")
sqlCmd.Append("           ,@Kinshu ")
sqlCmd.Append("           ,@KinshuUseFlg ")
sqlCmd.Append("           ,@LastUpdateUserID ")
' LastUpdateTime comes from the server's GETDATE(), and RowVersion is not listed, so any values
' the rows carry for those columns are ignored.
sqlCmd.Append("           ,GETDATE()) ")


Dim strSql As String
strSql = sqlCmd.ToString

' The parameters are declared once by name, and their values are overwritten for each row, so one
' collection serves the whole loop.
paramList.Add("@JimushoID")
paramList.Add("@NaibuID")
paramList.Add("@KinshuID")
paramList.Add("@StartYmd")
paramList.Add("@EndYmd")
paramList.Add("@Kinshu")
paramList.Add("@KinshuUseFlg")
paramList.Add("@LastUpdateUserID")


Dim intCount As Integer = 0
' LastUpdateUserID always comes from the UserID argument, never from the row. The ExecInsert
' counts are summed: an empty table returns 0, and a missing table throws when Rows is read.
For Each Row As DataRow In ds.Tables("M_NkyKinshu").Rows
paramList.Items("@JimushoID").Value = Row("JimushoID")
paramList.Items("@NaibuID").Value = Row("NaibuID")
paramList.Items("@KinshuID").Value = Row("KinshuID")
paramList.Items("@StartYmd").Value = Row("StartYmd")
paramList.Items("@EndYmd").Value = Row("EndYmd")
paramList.Items("@Kinshu").Value = Row("Kinshu")
paramList.Items("@KinshuUseFlg").Value = Row("KinshuUseFlg")
paramList.Items("@LastUpdateUserID").Value = UserID

If con Is Nothing Then
	intCount = intCount + ExecInsert(strSql, paramList, DataVersion)
Else
	intCount = intCount + ExecInsert(con, trans, strSql, paramList, DataVersion)
End If
Next

Return intCount

End Function

''' <summary>
''' 健保金種履歴情報を削除します
''' </summary>
''' <param name="JimushoID">事務所ID</param>
''' <param name="NaibuID">内部ID</param>
''' <param name="StartYmd">開始年月日</param>
''' <return>削除件数</return>
Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal StartYmd As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional DataVersion As Integer = 0) As Integer Implements INkyHistoryDac.DeleteInfo
Dim paramList As New Ixvorio.Framework.DataAccess.DacBase.ParameterCollection
Dim sqlCmd As String = ""

sqlCmd &= "DELETE FROM M_NkyKinshu "
sqlCmd &= "  WHERE JimushoID = @JimushoID "
sqlCmd &= "  AND NaibuID = @NaibuID "
' As in SelectInfo, only rows with KinshuUseFlg = 1 whose period covers the date are
' deleted.
sqlCmd &= "  AND @GyomuDate BETWEEN StartYmd AND EndYmd "
sqlCmd &= "  AND KinshuUseFlg = 1 "


paramList.Add("@JimushoID")
paramList.Add("@NaibuID")
paramList.Add("@GyomuDate")


' Rows outside the filter survive, so a delete-then-insert cycle replaces only rows with flag 1
' whose period covers the date.
Dim intDac As Integer = 0
paramList.Items("@JimushoID").Value = JimushoID
paramList.Items("@NaibuID").Value = NaibuID
paramList.Items("@GyomuDate").Value = StartYmd
If con Is Nothing Then
intDac = intDac + ExecDelete(sqlCmd, paramList, DataVersion)
Else
intDac = intDac + ExecDelete(con, trans, sqlCmd, paramList, DataVersion)
End If

Return intDac
End Function

End Class

' Reads, inserts and deletes the M_NkyKyuyoYuukyu rows of one office and internal ID through
' DacBase, and exposes them through INkyDac so that a caller can replace the whole set by calling
' DeleteInfo and then InsertInfo. Each method runs on its own through DacBase when no connection
' is given. When one is given, it runs on the caller's connection and transaction, so a delete and
' an insert can share one transaction. SelectInfo fills a case-sensitive NkyKyuyoYuukyuData built
' by GetNkyKyuyoYuukyu, and TypeDataSetId names that typed DataSet.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.0.0")>
Public Class NkyKyuyoYuukyuDac
	Inherits DacBase
	Implements INkyDac


#Region "public method"
	''' <summary>
	''' String that identifies the typed DataSet produced by SelectInfo.
	''' </summary>
	Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
		Get
			Return "NkyKyuyoYuukyuData"
		End Get
	End Property


	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
			Optional ByVal con As SqlClient.SqlConnection = Nothing,
			Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
			Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

		Dim cmnd As StringBuilder = New StringBuilder
		Dim param As ParameterCollection = New ParameterCollection

		cmnd.Append("SELECT JimushoID")
		cmnd.Append("      ,NaibuID")
		cmnd.Append("      ,KoumokuKbn")
		cmnd.Append("      ,KoumokuID")
		cmnd.Append("      ,StartYmd")
		cmnd.Append("      ,EndYmd")
		cmnd.Append("      ,KoumokuName")
		cmnd.Append("      ,KoumokuUseFlg")
		cmnd.Append("      ,KoumokuZokuseiCode")
		cmnd.Append("      ,YuukyuInputKbn")
		cmnd.Append("      ,KagenKbn")
		cmnd.Append("      ,TitlePrintKbn")
		cmnd.Append("      ,RowVersion")
		cmnd.Append("      ,LastUpdateUserID")
		cmnd.Append("     ,LastUpdateTime")
		cmnd.Append("  FROM M_NkyKyuyoYuukyu")
		cmnd.Append("  WHERE ")
		cmnd.Append(" (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
		' Rows come back sorted by KoumokuKbn and then KoumokuID, so rows with the same KoumokuKbn
		' are adjacent.
		cmnd.Append(" ORDER BY KoumokuKbn, KoumokuID ")

		Dim scmName As String = cmnd.ToString()
		param.Add("@JimushoID", JimushoID)
		param.Add("@NaibuID", NaibuID)

		' With no connection, the connection-less ExecSelect overload is used and trans is not
		' passed on. With a connection, the query joins the caller's transaction.
		If (con Is Nothing) Then
			Return ExecSelect(scmName, param, AddressOf GetNkyKyuyoYuukyu, DataVersion)
		Else
			Return ExecSelect(con, trans, scmName, param, AddressOf GetNkyKyuyoYuukyu, DataVersion)
		End If

	End Function

	''' <summary>
	''' Factory handed to ExecSelect that supplies the typed DataSet to fill. CaseSensitive is set
	''' so that string comparisons inside it, such as Select filters, distinguish case.
	''' </summary>
	Private Function GetNkyKyuyoYuukyu() As DataSet
		Dim ds As NkyKyuyoYuukyuData = New NkyKyuyoYuukyuData()
		ds.CaseSensitive = True
		Return ds
	End Function


	Public Function InsertInfo(ByVal ds As DataSet,
			Optional ByVal con As SqlClient.SqlConnection = Nothing,
			Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
			Optional ByVal DataVersion As Integer = 0,
			Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo

		' One timestamp is taken before the loop, so every row of the batch carries the same
		' LastUpdateTime. The rows of the caller's DataSet are changed in place. If the DataSet
		' has no M_NkyKyuyoYuukyu table, the lookup returns Nothing and the loop throws.
		Dim LastUpdateTime As DateTime = DateTime.Now
		For Each dr As DataRow In ds.Tables("M_NkyKyuyoYuukyu").Rows
			dr("LastUpdateUserID") = UserID
			dr("LastUpdateTime") = LastUpdateTime
		Next

		If (con Is Nothing) Then
			Return ExecInsert(ds, "M_NkyKyuyoYuukyu", "M_NkyKyuyoYuukyu", DataVersion)
		Else
			Return ExecInsert(ds, "M_NkyKyuyoYuukyu", "M_NkyKyuyoYuukyu", con, trans, DataVersion)
		End If

	End Function

	''' <summary>
	''' Removes every row for the office and internal ID and returns the count from ExecDelete.
	''' Calling it before InsertInfo makes the insert a replacement rather than an addition.
	''' </summary>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
		   Optional ByVal con As SqlClient.SqlConnection = Nothing,
		   Optional ByVal trans As SqlClient.SqlTransaction = Nothing,
		   Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

		Dim param As ParameterCollection = New ParameterCollection
		Dim strSQL As String = ""
		strSQL += "DELETE FROM M_NkyKyuyoYuukyu "
		strSQL += "     WHERE "
		strSQL += "(JimushoID = @JimushoID) AND (NaibuID = @NaibuID) "

		param.Add("@JimushoID", JimushoID)
		param.Add("@NaibuID", NaibuID)
		If (con Is Nothing) Then
			Return ExecDelete(strSQL, param, DataVersion)
		Else
			Return ExecDelete(con, trans, strSQL, param, DataVersion)
		End If

	End Function

#End Region

End Class

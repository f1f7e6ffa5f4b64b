' Reads and deletes M_NkyMenuControl rows by office ID, either for the whole office or for a
' single MenuID. The INkyDac members take an office ID and an internal ID, while the overloads
' with a String second argument narrow the query or delete to one MenuID. Visual Basic picks the
' overload from the argument's type, so passing a String calls the MenuID version. Both SELECT
' overloads fill a case-sensitive NkyMenuControlData from GetNkyMenuControlSet, and each method
' either runs alone through DacBase or joins the caller's connection and transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' メニュー制御リポジトリからのデータの取得・更新等を行う。
''' </summary>
''' <remarks></remarks>
Public Class NkyMenuControlDac
	Inherits DacBase
       Implements INkyDac

#Region "public method"
       Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
           Get
               Return "NkyMenuControlData"
           End Get
       End Property


	''' <summary>
	''' Returns the office's menu-control rows, matched on JimushoID and ordered by it.
	''' </summary>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
		Dim Param As ParameterCollection = New ParameterCollection()
		Dim strSql As String = ""
		strSql += "SELECT * "
		strSql += "FROM M_NkyMenuControl "
		strSql += "where JimushoID = @JimushoID "
		strSql += "ORDER BY "
		strSql += "JimushoID"

		Param.Add("@JimushoID", JimushoID)

		If (con Is Nothing) Then
			Return ExecSelect(strSql, Param, AddressOf GetNkyMenuControlSet, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, Param, AddressOf GetNkyMenuControlSet, DataVersion)
		End If

	End Function

	''' <summary>
	''' Narrows the office's rows to those whose MenuID equals the argument, ordered by JimushoID
	''' and then MenuID.
	''' </summary>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal MenuID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
		Dim Param As ParameterCollection = New ParameterCollection()
		Dim strSql As String = ""
		strSql += "SELECT * "
		strSql += "FROM M_NkyMenuControl "
		strSql += "where JimushoID = @JimushoID "
		strSql += "AND "
		strSql += "MenuID = @MenuID "
		strSql += "ORDER BY "
		strSql += "JimushoID, "
		strSql += "MenuID"

		Param.Add("@JimushoID", JimushoID)
		Param.Add("@MenuID", MenuID)

		If (con Is Nothing) Then
			Return ExecSelect(strSql, Param, AddressOf GetNkyMenuControlSet, DataVersion)
		Else
			Return ExecSelect(con, trans, strSql, Param, AddressOf GetNkyMenuControlSet, DataVersion)
		End If

	End Function

	''' <summary>
	''' Factory passed to both SelectInfo overloads. It yields an empty NkyMenuControlData with
	''' CaseSensitive set, so string comparisons inside the filled DataSet distinguish case.
	''' </summary>
	Private Function GetNkyMenuControlSet() As DataSet
		Dim ds As NkyMenuControlData = New NkyMenuControlData()
		ds.CaseSensitive = True
		Return ds
	End Function

	''' <summary>
	''' Deletes the office's menu-control rows matched on JimushoID and returns the count reported
	''' by ExecDelete.
	''' </summary>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
		Dim Param As ParameterCollection = New ParameterCollection()
		Dim strSql As String = ""
		strSql += "DELETE FROM M_NkyMenuControl "
		strSql += "WHERE (JimushoID = @JimushoID) "

		Param.Add("@JimushoID", JimushoID)

		If (con Is Nothing) Then
			Return ExecDelete(strSql, Param, DataVersion)
		Else
			Return ExecDelete(con, trans, strSql, Param, DataVersion)
		End If

	End Function

	''' <summary>
	''' Deletes only the office's rows whose MenuID matches, leaving rows with other MenuIDs in
	''' place.
	''' </summary>
	Public Function DeleteInfo(ByVal JimushoID As String, ByVal MenuID As String, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer
		Dim Param As ParameterCollection = New ParameterCollection()
		Dim strSql As String = ""
		strSql += "DELETE FROM M_NkyMenuControl "
		strSql += "WHERE (JimushoID = @JimushoID) "
		strSql += "AND "
		strSql += "(MenuID = @MenuID)"
		Param.Add("@JimushoID", JimushoID)
		Param.Add("@MenuID", MenuID)

		If (con Is Nothing) Then
               Return ExecDelete(strSql, Param, DataVersion)
           Else
               Return ExecDelete(con, trans, strSql, Param, DataVersion)
           End If

       End Function

	Public Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserID As String = "") As Integer Implements INkyDac.InsertInfo
       End Function


#End Region

End Class

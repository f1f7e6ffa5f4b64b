' Counts department master rows for one office and internal ID that match a department code and
' are valid on the business date. A result above zero tells the caller the chosen department
' exists for that date.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("10.1.0")>
Public Class NkyTextConvertShoriChoiceBukaDac : Inherits DacBase

	''' <summary>
	''' 部課マスタにデータ存在するか取得
	''' </summary>
	''' <param name="JimushoID"></param>
	''' <param name="NaibuID"></param>
	''' <param name="GyomuYmd"></param>
	''' <param name="BukaCode"></param>
	''' <param name="con"></param>
	''' <param name="trans"></param>
	''' <returns></returns>
	Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
	 ByVal GyomuYmd As String, ByVal BukaCode As String,
	 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
	 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
	 Optional ByVal DataVersion As Integer = Nothing) As Integer

		Dim sb As System.Text.StringBuilder

		Dim sql As String

		Dim params As DacBase.ParameterCollection

		Try
			params = New DacBase.ParameterCollection

			sb = New System.Text.StringBuilder
			sb.Append("select ")
			sb.Append("count(*) ")
			sb.Append("from M_NkyBuka ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			' Both range ends are inclusive.
			sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")
			' The Japanese_Bin collation makes this a binary comparison, so the code must match
			' exactly, including letter case and character width.
			sb.Append("and BukaCode=@BukaCode collate Japanese_Bin")

			sql = sb.ToString()

			params.Add("@JimushoID", JimushoID)
			params.Add("@NaibuID", NaibuID)
			params.Add("@GyomuYmd", GyomuYmd)
			' BukaCode is always bound, unlike the optional bank and branch codes in the
			' bank-branch DAC.
			params.Add("@BukaCode", BukaCode)

			' If con is Nothing, ExecScalar opens its own connection. Otherwise the count runs
			' inside the caller's connection and transaction.
			If con Is Nothing Then
				Return ExecScalar(sql, params, DataVersion)
			Else
				Return ExecScalar(con, trans, sql, params, DataVersion)
			End If

		Finally
			sql = Nothing
			sb = Nothing
			params = Nothing
		End Try
	End Function

End Class

' Counts free-item master rows for one office, internal ID and free heading that match an item ID
' and are valid on the business date. Callers use a result above zero to confirm the chosen item
' exists under that heading.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.6")>
Public Class NkyTextConvertShoriChoiceFreeKoumokuDac : Inherits DacBase

	Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal FreeMidashiID As Integer, ByVal GyomuYmd As String,
	 ByVal FreeKoumokuID As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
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
			sb.Append("from M_NkyFreeKoumoku ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			' The heading ID is part of the key, so the same item ID under a different heading is
			' not counted.
			sb.Append("and FreeMidashiID=@FreeMidashiID ")
			' Both range ends are inclusive.
			sb.Append("and @GyomuYmd between StartYmd and EndYmd ")
			sb.Append("and FreeKoumokuID=@FreeKoumokuID ")

			sql = sb.ToString()

			params.Add("@JimushoID", JimushoID)
			params.Add("@NaibuID", NaibuID)
			params.Add("@FreeMidashiID", FreeMidashiID)
			params.Add("@GyomuYmd", GyomuYmd)
			params.Add("@FreeKoumokuID", FreeKoumokuID)

			' A caller-supplied connection and transaction make the count see that transaction's
			' uncommitted writes.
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

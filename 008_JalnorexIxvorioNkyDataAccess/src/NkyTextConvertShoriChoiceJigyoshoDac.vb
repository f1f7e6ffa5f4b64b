' Counts office master rows for one office and internal ID that match a site code and are valid on
' the business date. A result above zero tells the caller the chosen site exists.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.0")>
Public Class NkyTextConvertShoriChoiceJigyoshoDac : Inherits DacBase

	Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String,
	 ByVal JigyoshoCode As String, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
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
			sb.Append("from M_NkyJigyosho ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			' StartYmd and EndYmd are both inclusive, so a site that starts or ends on the
			' business date still counts.
			sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")
			' The site code is always part of the filter.
			sb.Append("and JigyoshoCode=@JigyoshoCode ")

			sql = sb.ToString()

			params.Add("@JimushoID", JimushoID)
			params.Add("@NaibuID", NaibuID)
			params.Add("@GyomuYmd", GyomuYmd)
			params.Add("@JigyoshoCode", JigyoshoCode)

			' A caller-supplied connection and transaction make the count see that transaction's
			' uncommitted changes.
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

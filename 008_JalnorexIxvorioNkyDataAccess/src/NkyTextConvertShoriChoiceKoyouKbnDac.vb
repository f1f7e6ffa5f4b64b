' Counts employment-category master rows for one office and internal ID that match a category ID
' and are valid on the business date. The caller uses the result to confirm the chosen category
' exists.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.0")>
Public Class NkyTextConvertShoriChoiceKoyouKbnDac : Inherits DacBase

	''' <summary>
	'''  NkyTextConvertShoriChoiceKoyouKbnDac 件数取得メソッド
	'''  選択された雇用区分が存在しているかチェックする。 
	''' </summary>
	Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
							   ByVal KoyouKbnID As String, ByVal GyomuYmd As String,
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
			sb.Append("from M_NkyKoyouKbn ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			sb.Append("and KoyouKbnID=@KoyouKbnID ")
			' Both ends of the validity range are inclusive.
			sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")

			sql = sb.ToString()

			params.Add("@JimushoID", JimushoID)
			params.Add("@NaibuID", NaibuID)
			params.Add("@KoyouKbnID", KoyouKbnID)
			params.Add("@GyomuYmd", GyomuYmd)

			' With no connection, ExecScalar runs on its own connection. Otherwise it joins the
			' caller's connection and transaction.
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

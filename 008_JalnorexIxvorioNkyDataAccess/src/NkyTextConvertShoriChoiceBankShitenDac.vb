' Counts bank-branch master rows for one office and internal ID whose validity range contains the
' business date. The count can be narrowed by bank code and branch code. The SQL text and
' parameter list are built together, so each optional clause and its parameter are added under the
' same condition.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
<ClassVersionAttribute("1.0.22")>
Public Class NkyTextConvertShoriChoiceBankShitenDac : Inherits DacBase

	Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
	 ByVal GyomuYmd As String, ByVal BankCode As String, ByVal ShitenCode As String,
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
			sb.Append("from M_NkyBankShiten ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			' BETWEEN includes both ends, so a row whose StartYmd or EndYmd equals the business
			' date is counted.
			sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")
			' Only Nothing leaves a filter out. An empty string still adds the clause and matches
			' on the empty value.
			If BankCode IsNot Nothing Then
				sb.Append("and BankCode=@BankCode ")
			End If
			If ShitenCode IsNot Nothing Then
				sb.Append("and ShitenCode=@ShitenCode ")
			End If

			sql = sb.ToString()

			params.Add("@JimushoID", JimushoID)
			params.Add("@NaibuID", NaibuID)
			params.Add("@GyomuYmd", GyomuYmd)
			If BankCode IsNot Nothing Then
				' The bound bank code gets two trailing spaces, so "0001" is sent as "0001  ".
				' FurikomiBankDac pads it the same way.
				params.Add("@BankCode", BankCode & "  ")
			End If
			If ShitenCode IsNot Nothing Then
				params.Add("@ShitenCode", ShitenCode)
			End If

			' With no connection, ExecScalar runs the query on its own connection. Otherwise it
			' runs on the caller's connection and transaction.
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

' Reads transfer-bank master rows valid on a business date into a case-sensitive typed dataset.
' Bank code and branch code filters are optional. TypeDataSetId names that dataset, and the
' private factory supplies the instance that ExecSelect fills.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.0.22")>
Public Class NkyTextConvertShoriChoiceFurikomiBankDac : Inherits DacBase

	''' <summary>
	''' A fixed string naming the typed dataset this DAC fills.
	''' </summary>
	Public ReadOnly Property TypeDataSetId() As String
		Get
			Return "NkyFurikomiBankData"
		End Get
	End Property

	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer,
	 ByVal GyomuYmd As String, ByVal BankCode As String, ByVal ShitenCode As String,
	 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
	 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
	 Optional ByVal DataVersion As Integer = Nothing) As DataSet

		Dim sb As System.Text.StringBuilder

		Dim sql As String

		Dim params As DacBase.ParameterCollection

		Try
			params = New DacBase.ParameterCollection

			sb = New System.Text.StringBuilder
			sb.Append("select ")
			sb.Append("JimushoID,")
			sb.Append("NaibuID,")
			sb.Append("FurikomiBankID,")
			sb.Append("StartYmd,")
			sb.Append("EndYmd,")
			sb.Append("BankCode,")
			sb.Append("BankName,")
			sb.Append("BankNameFurigana,")
			sb.Append("ShitenCode,")
			sb.Append("ShitenName,")
			sb.Append("ShitenNameFurigana,")
			sb.Append("KozaShubetsu,")
			sb.Append("KozaCode,")
			sb.Append("KomonsakiName,")
			sb.Append("KomonsakiNameFurigana,")
			sb.Append("FBCode,")
			' RowVersion and the last-update columns are read along with the business data.
			sb.Append("RowVersion,")
			sb.Append("LastUpdateUserID,")
			sb.Append("LastUpdateTime ")
			sb.Append("from M_NkyFurikomiBank ")
			sb.Append("where JimushoID=@JimushoID ")
			sb.Append("and NaibuID=@NaibuID ")
			sb.Append("and @GyomuYmd between StartYmd AND EndYmd ")
			' A Nothing code omits its filter entirely, so with both codes Nothing every bank
			' valid on that date is returned.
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
				' The bank code is padded with two spaces, matching the bank-branch count DAC.
				' Both DACs must change together.
				params.Add("@BankCode", BankCode & "  ")
			End If
			If ShitenCode IsNot Nothing Then
				params.Add("@ShitenCode", ShitenCode)
			End If

			If con Is Nothing Then
				' ExecSelect gets the factory as a delegate and loads the query result into the
				' dataset it creates. The branch on con decides whose connection runs the query.
				Return ExecSelect(sql, params, AddressOf GetNkyFurikomiBankData, DataVersion)
			Else
				Return ExecSelect(con, trans, sql, params, AddressOf GetNkyFurikomiBankData, DataVersion)
			End If

		Finally
			sql = Nothing
			sb = Nothing
			params = Nothing
		End Try

	End Function

	Private Function GetNkyFurikomiBankData() As DataSet
		Dim ds As New NkyFurikomiBankData
		' Makes string comparisons in this dataset's tables, such as row filtering and searching,
		' distinguish letter case.
		ds.CaseSensitive = True
		Return ds
	End Function

End Class

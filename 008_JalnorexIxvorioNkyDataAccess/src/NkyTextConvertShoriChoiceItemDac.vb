' Reads the item rows of one data list, joined to the data-item master, to find each item's target
' table, column and update flag. Only master rows valid on the business date are joined, and
' results come back ordered by detail ID in a case-sensitive typed dataset.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' テキスト変換　データ項目選択 NkyTextConvertShoriChoiceItemDac
''' </summary>
<ClassVersionAttribute("1.0.0")>
Public Class NkyTextConvertShoriChoiceItemDac : Inherits DacBase

	Public ReadOnly Property TypeDataSetId() As String
		Get
			Return "NkyTextConvertShoriChoiceItemData"
		End Get
	End Property

	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuYmd As String,
	 ByVal params As NkyTextConvertShoriChoiceParamData,
	 Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing,
	 Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing,
	 Optional ByVal DataVersion As Integer = Nothing) As DataSet

		Dim sb As System.Text.StringBuilder

		Dim sql As String

		Dim userparams As DacBase.ParameterCollection

		Try
			userparams = New DacBase.ParameterCollection

			sb = New System.Text.StringBuilder
			sb.Append("select ")
			sb.Append("T.DataListID,")
			sb.Append("T.DataListMeisaiID,")
			sb.Append("T.DataKoumokuKbn,")
			sb.Append("T.DataKoumokuID,")
			sb.Append("T.DataSubKoumokuID,")
			sb.Append("T.DataKoumokuName,")
			sb.Append("M.DataKoumokuTable,")
			sb.Append("M.DataKoumokuColumn,")
			sb.Append("M.DataKoumokuUpdateFlg ")
			sb.Append("from T_NkyDataListMeisai T ")
			' This is an inner join, so a detail row with no item master valid on the business
			' date is dropped from the result rather than returned with empty master columns.
			sb.Append("inner join M_NkyDataKoumoku M ")
			sb.Append("on M.JimushoID=T.JimushoID ")
			sb.Append("and M.NaibuID=T.NaibuID ")
			sb.Append("and M.DataKoumokuKbn=T.DataKoumokuKbn ")
			sb.Append("and M.DataKoumokuID=T.DataKoumokuID ")
			sb.Append("and M.DataSubKoumokuID=T.DataSubKoumokuID ")
			' The date condition sits in the join, so the validity range limits which master row
			' matches each detail. Both ends of the range are inclusive.
			sb.Append("and @GyomuYmd between M.StartYmd and M.EndYmd ")
			sb.Append("where T.JimushoID=@JimushoID ")
			sb.Append("and T.NaibuID=@NaibuID ")
			' Only the data list given by params.DataListID is read, so params must not be
			' Nothing.
			sb.Append("and T.DataListID=@DataListID ")
			' Ascending detail ID gives callers a stable item order for building columns.
			sb.Append("order by T.DataListMeisaiID asc ")

			sql = sb.ToString()

			userparams.Add("@JimushoID", JimushoID)
			userparams.Add("@NaibuID", NaibuID)
			userparams.Add("@DataListID", params.DataListID)
			userparams.Add("@GyomuYmd", GyomuYmd)

			' If no connection is supplied, ExecSelect uses its own. Otherwise the read joins the
			' caller's connection and transaction.
			If con Is Nothing Then
				Return ExecSelect(sql, userparams, AddressOf GetNkyTextConvertShoriChoiceItemData, DataVersion)
			Else
				Return ExecSelect(con, trans, sql, userparams, AddressOf GetNkyTextConvertShoriChoiceItemData, DataVersion)
			End If
		Finally
			sql = Nothing
			sb = Nothing
			userparams = Nothing
		End Try

	End Function

	Private Function GetNkyTextConvertShoriChoiceItemData() As DataSet
		Dim ds As New NkyTextConvertShoriChoiceItemData
		' Makes string comparisons inside this dataset distinguish letter case.
		ds.CaseSensitive = True

		Return ds
	End Function

End Class

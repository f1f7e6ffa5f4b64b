' Builds an empty case-sensitive typed dataset whose choice table is widened at run time. It adds
' one string column for each requested column. No database access happens here.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' テキスト変換　集計要素組合せDAC NkyTextConvertShoriChoiceInputDac
''' </summary>
<ClassVersionAttribute("1.0.0")>
Public Class NkyTextConvertShoriChoiceInputDac : Inherits DacBase

	Public ReadOnly Property TypeDataSetId() As String
		Get
			Return "NkyTextConvertShoriChoiceData"
		End Get
	End Property
	''' <summary>
	''' Appends columnCount unnamed String columns to the choice table. For example, 3 adds three
	''' columns, while 0 or a negative count adds none.
	''' </summary>
	Public Function CreateTable(ByVal columnCount As Integer) As DataSet
		Dim ds As NkyTextConvertShoriChoiceData = Nothing
		Try
			'DataSetオブジェクトクラス生成
			ds = GetNkyTextConvertShoriChoiceData()
			'列を追加
			For col As Integer = 0 To columnCount - 1
				' A Nothing column name lets the table's column collection assign a default name.
				ds.T_NkyTextConvertShoriChoice.Columns.Add(New DataColumn(Nothing, GetType(String)))

			Next col

			'ファンクション終了    
			Return ds
		Catch
			' On failure the partly built dataset is disposed, and the bare Throw rethrows the
			' original exception with its stack trace.
			If ds IsNot Nothing Then
				ds.Dispose()
			End If
			Throw
		End Try
	End Function

	Private Function GetNkyTextConvertShoriChoiceData() As DataSet
		Dim ds As New NkyTextConvertShoriChoiceData
		ds.CaseSensitive = True

		Return ds
	End Function
End Class

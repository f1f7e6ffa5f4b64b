' Splits an amount into a count for each denomination and returns the counts as a new DataSet
' holding one table, C_NkyKinshu, with Kinshu and Maisu columns. CalcControl only forwards its
' arguments to Calc.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersionAttribute("1.0.0")> _
Public Class NkyKinshuCalcLogic : Inherits BusinessLogicBase
Public Function CalcControl(ByVal usercontext As UserContextData, ByVal ds As NkyKinshuData, ByVal kingaku As Decimal) As DataSet
    Dim result As New DataSet
    result = Calc(usercontext, ds, kingaku)
    Return result
End Function

''' <summary>
''' 金種計算を行う
''' </summary>
''' <param name="ds">金種マスタのデータセット</param>
''' <param name="kingaku">計算対象金額</param>
''' <returns>金種毎の対象枚数情報を持つDataSet</returns>
''' <remarks></remarks>
Public Function Calc(ByVal usercontext As UserContextData, ByVal ds As NkyKinshuData, ByVal kingaku As Decimal) As DataSet

    Dim result As New DataSet
    Dim mDs As NkyKinshuData.M_NkyKinshuRow
    Dim sistRow As DataRow
    Dim sisanKingaku As Decimal = kingaku

    result.Tables.Add("C_NkyKinshu")
    result.Tables("C_NkyKinshu").Columns.Add("Kinshu", GetType(Decimal))
    result.Tables("C_NkyKinshu").Columns.Add("Maisu", GetType(Decimal))

    ' A null master or a master with no rows returns the empty table rather than Nothing.
    If ds Is Nothing OrElse ds.M_NkyKinshu.Rows.Count = 0 Then
        Return result
    End If

    ' Only rows that pass the KinshuUseFlg filter are used, taken from the largest Kinshu to the
    ' smallest, so each count is greedy.
    For Each mDs In ds.M_NkyKinshu.Select("KinshuUseFlg", "Kinshu DESC")

        sistRow = result.Tables("C_NkyKinshu").NewRow

        sistRow("Kinshu") = NullReplace.NDec(mDs.Kinshu)
        ' For example, 2750 split over 1000, 500 and 100 gives 2 of 1000 (750 left), then 1 of 500
        ' (250 left), then 2 of 100, leaving 50.
        sistRow("Maisu") = Math.RoundDown(sisanKingaku / NullReplace.NDec(mDs.Kinshu), 0)

        sisanKingaku -= NullReplace.NDec(sistRow("Kinshu")) * NullReplace.NDec(sistRow("Maisu"))

        result.Tables("C_NkyKinshu").Rows.Add(sistRow)

    Next

    Return result
End Function

End Class

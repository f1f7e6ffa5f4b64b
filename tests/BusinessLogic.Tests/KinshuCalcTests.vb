''' <summary>
''' The denomination breakdown of the cash pay (金種表) of NkyKinshuCalcLogic.CalcControl, as the
''' cash pay screen calls it with the client's denomination master.
''' </summary>
Public Class KinshuCalcTests

    <Fact>
    Public Sub CalcControl_TakesLargestDenominationsFirstAndTruncatesEachCount()
        ' 17,800 with 10,000 / 5,000 / 1,000 / 500 in use (2,000 not in use):
        ' 1 x 10,000, 1 x 5,000, 2 x 1,000, 1 x 500 and 300 left over; 2,000 is skipped.
        Dim master As New NkyKinshuData()
        Dim id As Integer = 1
        For Each pair As Object() In New Object()() {New Object() {1000D, True}, New Object() {10000D, True}, New Object() {2000D, False}, New Object() {500D, True}, New Object() {5000D, True}}
            Dim row As DataRow = master.M_NkyKinshu.NewRow()
            For Each col As DataColumn In master.M_NkyKinshu.Columns
                If col.DataType Is GetType(String) Then
                    row(col) = "0"
                ElseIf col.DataType Is GetType(Boolean) Then
                    row(col) = False
                ElseIf col.DataType Is GetType(Date) Then
                    row(col) = Date.Today
                ElseIf col.DataType.IsValueType Then
                    row(col) = Convert.ChangeType(0, col.DataType)
                End If
            Next
            row("KinshuID") = id
            row("Kinshu") = pair(0)
            row("KinshuUseFlg") = pair(1)
            master.M_NkyKinshu.Rows.Add(row)
            id += 1
        Next

        Dim result As DataSet = New NkyKinshuCalcLogic().CalcControl(New UserContextData(), master, 17800D)

        Dim counts = result.Tables("C_NkyKinshu").AsEnumerable().Select(Function(r) New Decimal() {CDec(r("Kinshu")), CDec(r("Maisu"))}).ToList()
        Assert.Equal(4, counts.Count)
        Assert.Equal({10000D, 1D}, counts(0))
        Assert.Equal({5000D, 1D}, counts(1))
        Assert.Equal({1000D, 2D}, counts(2))
        Assert.Equal({500D, 1D}, counts(3))
    End Sub

End Class

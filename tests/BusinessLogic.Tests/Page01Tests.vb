''' <summary>
''' Business logic of the jobs of menu page 01 (事前登録処理).
''' </summary>
Public Class Page01Tests

    ''' <summary>
    ''' J16 社員情報登録・訂正, adding an employee: a client keeps its pay dates per 支給区分 (the
    ''' company setting 0 and the categories 1 to 3); the new employee takes those of the company
    ''' setting, one row per month.
    ''' </summary>
    <Fact>
    Public Sub NewEmployeeTakesThePayDatesOfTheCompanySetting()
        Dim data As New NkyShainInfoInputResultData()
        data.NkyKyuyoShikyubiData.EnforceConstraints = False
        For Each kbn As Integer In {0, 1}
            Dim master As DataRow = data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.NewRow()
            master("ShikyuKbnID") = kbn : master("Tsuki") = 1 : master("Kai") = 1 : master("StartYmd") = "00000000"
            master("Shikyubi") = New Date(2026, 1, 10 + kbn)
            data.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Rows.Add(master)
        Next
        Dim context As New NkyUserContextData()
        context.JimushoID = "Jalnorex00"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.User = New UserData()

        Dim result As NkyShainInfoInputResultData = New NkyCreateShainLogic().CreateShain(context, data)

        Dim paydays As DataTable = result.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi
        Assert.Equal(1, paydays.Rows.Count)
        Assert.Equal(New Date(2026, 1, 10), CDate(paydays.Rows(0)("Shikyubi")))
    End Sub

End Class

''' <summary>
''' The withholding-tax payment slip (所得税徴収高計算書) of NkyNofushoInputBusinessLogic.Calc, as the
''' monthly slip screen calls it: copies of the slip and payslip tables in, the month's slip row
''' totalled from the payslips paid in that month.
''' </summary>
Public Class NofushoCalcTests

    Private Shared Function AddTable(ByVal ds As DataSet, ByVal name As String, ByVal ParamArray columns As String()) As DataTable
        Dim table As DataTable = ds.Tables.Add(name)
        For Each c As String In columns
            table.Columns.Add(c, GetType(Object))
        Next
        Return table
    End Function

    <Fact>
    Public Sub Calc_Month_TotalsThePayslipsPaidInThatMonthIntoTheMonthsSlip()
        ' Paid in April: employee 1 (pay 300,000, tax 6,000) and employee 2 (pay 250,000,
        ' tax 4,500); employee 1's March salary paid on 31 March is not counted.
        ' Salary: 2 people, 550,000, tax 10,500. Bonus paid 10 April: 1 person, 400,000, tax 16,000.
        ' 本税 10,500 + 16,000 = 26,500; with late-payment tax 1,000 the total is 27,500.
        Dim ds As New DataSet()
        AddTable(ds, "M_NkyBasicInfo", "NofushoKbn").Rows.Add("0")
        Dim nofusho As DataTable = New NkyNofushoData().M_NkyNofusho.Copy()
        ds.Tables.Add(nofusho)
        Dim kyuyo As DataTable = AddTable(ds, "T_NkyKyuyoMeisai", "KanriID", "Tsuki", "Kai", "Shikyubi", "TotalShikyu")
        Dim kyuyoKojo As DataTable = AddTable(ds, "T_NkyKyuyoMeisaiKojo", "KanriID", "Tsuki", "Kai", "KoumokuKbn", "KoumokuZokuseiCode", "KoumokuSetteichi")
        Dim shoyo As DataTable = AddTable(ds, "T_NkyShoyoMeisai", "KanriID", "Tsuki", "Kai", "Shikyubi", "TotalShikyu")
        Dim shoyoKojo As DataTable = AddTable(ds, "T_NkyShoyoMeisaiKojo", "KanriID", "Tsuki", "Kai", "KoumokuKbn", "KoumokuZokuseiCode", "KoumokuSetteichi")
        kyuyo.Rows.Add(1, 3, 1, New Date(2024, 3, 31), 290000D)
        kyuyo.Rows.Add(1, 4, 1, New Date(2024, 4, 25), 300000D)
        kyuyo.Rows.Add(2, 4, 1, New Date(2024, 4, 25), 250000D)
        kyuyoKojo.Rows.Add(1, 3, 1, "4", "007", 5800D)
        kyuyoKojo.Rows.Add(1, 4, 1, "4", "007", 6000D)
        kyuyoKojo.Rows.Add(1, 4, 1, "4", "001", 15000D)
        kyuyoKojo.Rows.Add(2, 4, 1, "4", "007", 4500D)
        shoyo.Rows.Add(1, 4, 1, New Date(2024, 4, 10), 400000D)
        shoyoKojo.Rows.Add(1, 4, 1, "4", "007", 16000D)
        Dim existing As DataRow = nofusho.NewRow()
        existing("JimushoID") = "Jalnorex00"
        existing("NaibuID") = 1
        existing("KyuyoShoyoKbn") = "0"
        existing("MonthIndex") = 4
        existing("Entaizei") = 1000D
        nofusho.Rows.Add(existing)

        Dim context As New NkyUserContextData()
        context.JimushoID = "Jalnorex00"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.User = New UserData()
        Dim result As DataSet = New NkyNofushoInputBusinessLogic().Calc(context, ds, 4, 4)

        Dim row As DataRow = result.Tables("M_NkyNofusho").Rows(0)
        Assert.Equal(1, result.Tables("M_NkyNofusho").Rows.Count)
        Assert.Equal(2, CInt(row("KyuyoJinin")))
        Assert.Equal(550000D, CDec(row("KyuyoShikyu")))
        Assert.Equal(10500D, CDec(row("KyuyoZei")))
        Assert.Equal(1, CInt(row("ShoyoJinin")))
        Assert.Equal(16000D, CDec(row("ShoyoZei")))
        Assert.Equal(New Date(2024, 4, 25), CDate(row("KyuyoDateTo")))
        Assert.Equal(26500D, CDec(row("Honzei")))
        Assert.Equal(27500D, CDec(row("Total")))
    End Sub

End Class

''' <summary>
''' Labour insurance wage totals (労働保険の算定基礎賃金) of NkyRodoHokenInputBusinessLogic.CalcMeisaiRow,
''' as the labour insurance screen calls it after a month's figures change: the workers'
''' accident insurance base is all workers' wages, the employment insurance base the insured
''' workers' wages, and row 16 the year's total of rows 1-15.
''' </summary>
Public Class RodoHokenCalcTests

    Private Shared Function CreateData() As NkyRodoHokenSanteiData
        Dim ds As New NkyRodoHokenSanteiData()
        For meisaiID As Integer = 1 To 15
            Dim row As DataRow = ds.T_NkyRodoHokenSantei.NewRow()
            For Each col As DataColumn In ds.T_NkyRodoHokenSantei.Columns
                If col.DataType Is GetType(Decimal) OrElse col.DataType Is GetType(Integer) Then
                    row(col) = 0
                ElseIf col.DataType Is GetType(Boolean) Then
                    row(col) = False
                End If
            Next
            row("JimushoID") = "Jalnorex00"
            row("NaibuID") = 1
            row("MeisaiID") = meisaiID
            ds.T_NkyRodoHokenSantei.Rows.Add(row)
        Next
        Return ds
    End Function

    Private Shared Function Meisai(ByVal ds As NkyRodoHokenSanteiData, ByVal meisaiID As Integer) As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow
        Return CType(ds.T_NkyRodoHokenSantei.Select("MeisaiID = " & meisaiID)(0), NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow)
    End Function

    Private Shared Function CreateContext() As NkyUserContextData
        Dim context As New NkyUserContextData()
        context.JimushoID = "Jalnorex00"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        Return context
    End Function

    <Fact>
    Public Sub CalcMeisaiRow_Month_AddsWagesAndHeadcountsIntoBothInsuranceBasesAndTheTotalRow()
        ' April: regular 300,000 (3 people), directors 100,000 (1), casual 50,000 (2);
        ' insured 280,000 (3), insured directors 90,000 (1).
        ' Accident insurance: 300,000 + 100,000 + 50,000 = 450,000 for 6 people.
        ' Employment insurance: 280,000 + 90,000 = 370,000 for 4 people.
        Dim ds As NkyRodoHokenSanteiData = CreateData()
        Dim april As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow = Meisai(ds, 4)
        april.JoyoRodoshaKingaku = 300000D : april.JoyoRodoshaSu = 3
        april.YakuinRodoshaKingaku = 100000D : april.YakuinRodoshaSu = 1
        april.RinjiRodoshaKingaku = 50000D : april.RinjiRodoshaSu = 2
        april.HiHokenshaKingaku = 280000D : april.HiHokenshaSu = 3
        april.YakuinHiHokenshaKingaku = 90000D : april.YakuinHiHokenshaSu = 1

        Call New NkyRodoHokenInputBusinessLogic().CalcMeisaiRow(CreateContext(), ds, 4)

        april = Meisai(ds, 4)
        Assert.Equal(450000D, april.RosaiHokenIppanRodoshaKingaku)
        Assert.Equal(6, april.RosaiHokenIppanRodoshaSu)
        Assert.Equal(370000D, april.KoyoHokenHiHokenshaKingaku)
        Assert.Equal(4, april.KoyoHokenHiHokenshaSu)
        Dim total As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow = Meisai(ds, 16)
        Assert.Equal(300000D, total.JoyoRodoshaKingaku)
        Assert.Equal(450000D, total.RosaiHokenIppanRodoshaKingaku)
        Assert.Equal(370000D, total.KoyoHokenHiHokenshaKingaku)
    End Sub

    <Fact>
    Public Sub CalcMeisaiRow_OverwrittenBonusRow_UsesTheEnteredWagesAndKeepsHeadcounts()
        ' A bonus row (13 and up) takes the overwritten amounts when the overwrite flag is set,
        ' and its head counts are not recomputed: 200,000 + 0 + 0 and 150,000 + 30,000.
        Dim ds As NkyRodoHokenSanteiData = CreateData()
        Dim bonus As NkyRodoHokenSanteiData.T_NkyRodoHokenSanteiRow = Meisai(ds, 13)
        bonus.JoyoRodoshaKingaku = 999999D
        bonus.JoyoRodoshaKingakuKbn = True
        bonus.JoyoRodoshaKingakuUwagaki = 200000D
        bonus.JoyoRodoshaSuUwagaki = 5
        bonus.HiHokenshaKingakuUwagaki = 150000D
        bonus.YakuinHiHokenshaKingakuUwagaki = 30000D
        bonus.RosaiHokenIppanRodoshaSu = 7

        Call New NkyRodoHokenInputBusinessLogic().CalcMeisaiRow(CreateContext(), ds, 13)

        bonus = Meisai(ds, 13)
        Assert.Equal(200000D, bonus.RosaiHokenIppanRodoshaKingaku)
        Assert.Equal(180000D, bonus.KoyoHokenHiHokenshaKingaku)
        Assert.Equal(7, bonus.RosaiHokenIppanRodoshaSu)
        ' The total row takes the overwritten regular wages of the row, not the computed ones.
        Assert.Equal(200000D, Meisai(ds, 16).JoyoRodoshaKingaku)
    End Sub

End Class

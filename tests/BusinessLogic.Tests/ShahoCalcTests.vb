''' <summary>
''' Social insurance premiums of NkyShahoCalcLogic.CalcRyoritsu, as the rate change screen runs it:
''' the client's rates valid at the start of the business year are applied to each employee's
''' standard remuneration in the database (procedure UP_NkyShahoCalc, mode "3").
''' </summary>
<Collection("Pap05DB")>
Public Class ShahoCalcTests

    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub CalcRyoritsu_Premium_DropsAHalfYenAndRoundsUpMore_CompanyPaysTheRestOfTheTotal()
        ' Health remuneration 307,000, pension remuneration 305,000 (employee 1 of client S1/1).
        ' Health 49.9 per mille: 15,319.3 -> 15,319. Care 9.1: 2,793.7 -> 2,794.
        ' Pension 91.5: 27,907.5 -> 27,907 (exactly half is dropped); total rate 183:
        ' 55,815 - 27,907 = 27,908 for the company.
        db.Exec("INSERT INTO M_NkyShainToukyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu, KenpoToukyu, KounenToukyu) " &
                "VALUES ('S1', 1, 1, '20230901', '99991231', 307000, 305000, 22, 19)")
        For Each r As Object() In {New Object() {1, 99.8D, 49.9D}, New Object() {2, 18.2D, 9.1D}, New Object() {3, 183D, 91.5D}}
            db.Exec("INSERT INTO M_NkyRyoritsu (JimushoID, NaibuID, HokenShubetsu, JigyoshoID, ShahoToukyu, StartYmd, EndYmd, ZentaiRyoritsu, Ryoritsu) " &
                    "VALUES ('S1', 1, @p0, 0, 0, '20240301', '99991231', @p1, @p2)", r(0), r(1), r(2))
            db.Exec("INSERT INTO M_NkyShainRyoritsu (JimushoID, NaibuID, KanriID, HokenShubetsu, StartYmd, EndYmd, ZentaiRyoritsu, Ryoritsu, Hokenryo, HokenryoKbn, KaishaHokenryoKbn) " &
                    "VALUES ('S1', 1, 1, @p0, '00000000', '99999999', 0, 0, 0, 0, 0)", r(0))
        Next
        Dim context As New NkyUserContextData()
        context.JimushoID = "S1"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.Komonsaki.FromJigyoNendo = New Date(2024, 4, 1)
        context.User = New UserData()

        Assert.True(New NkyShahoCalcLogic().CalcRyoritsu(context))

        Dim t As DataTable = db.Query("SELECT HokenShubetsu, Hokenryo, KaishaHokenryo FROM M_NkyShainRyoritsu WHERE JimushoID = 'S1' ORDER BY HokenShubetsu")
        Assert.Equal(15319D, CDec(t.Rows(0)("Hokenryo")))
        Assert.Equal(2794D, CDec(t.Rows(1)("Hokenryo")))
        Assert.Equal(27907D, CDec(t.Rows(2)("Hokenryo")))
        Assert.Equal(27908D, CDec(t.Rows(2)("KaishaHokenryo")))
    End Sub

End Class

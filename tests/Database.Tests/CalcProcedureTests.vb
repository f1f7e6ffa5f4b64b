''' <summary>
''' The calculation procedures on rows made here: each test uses an office of its own.
''' </summary>
<Collection("Pap05DB")>
Public Class CalcProcedureTests
    ''' <summary>
    ''' Shared database from the "Pap05DB" collection. These tests open plain connections with no
    ''' transaction, so their rows stay until the fixture drops the database. Each test therefore
    ''' keeps to its own office ID (K1, C1, V1, H1, R1).
    ''' </summary>
    Private ReadOnly db As DatabaseFixture

    Public Sub New(fixture As DatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Inserts a statement header for month tsuki, round 1, into the calculation or final table
    ''' named by table. ShainCode is the management ID padded to three digits, so 5 gives "005".
    ''' locked sets LockFlg.
    ''' </summary>
    Private Sub Header(con As SqlConnection, table As String, jimusho As String, kanriID As Integer, tsuki As Integer, shikyubi As Date, Optional locked As Boolean = False)
        db.Exec(con, "INSERT INTO " & table & " (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, Shikyubi, Chosei, LockFlg) " &
                "VALUES (@p0, 1, @p1, 1, @p2, @p3, @p4, 0, @p5)", jimusho, tsuki, kanriID, kanriID.ToString("000"), shikyubi, locked)
    End Sub

    ''' <summary>
    ''' Inserts one item value under a header with the same office, month and management ID. kbn and
    ''' id pick the item.
    ''' </summary>
    Private Sub Item(con As SqlConnection, table As String, jimusho As String, kanriID As Integer, tsuki As Integer, kbn As String, id As Integer, value As Decimal)
        db.Exec(con, "INSERT INTO " & table & " (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi) " &
                "VALUES (@p0, 1, @p1, 1, @p2, @p3, @p4, @p5)", jimusho, tsuki, kanriID, kbn, id, value)
    End Sub

    ''' <summary>
    ''' Returns the first column of the first row, for COUNT and SUM queries.
    ''' </summary>
    Private Function Scalar(con As SqlConnection, sql As String, ParamArray values As Object()) As Object
        Return db.Query(con, sql, values).Rows(0)(0)
    End Function

    <Fact>
    Public Sub KoteikyuHendoMarksStatementsWhoseFixedPayChanged()
        Using con = db.Open()
            ' Pay masters: item 1 with KoteiHendouKbn 0 and item 4 with KoteiHendouKbn 1. The
            ' values bind as @p0 = ID, @p1 = name, @p2 = kind, hence the order s(0), s(2), s(1).
            For Each s In {New Object() {1, 0, "基本給"}, New Object() {4, 1, "残業手当"}}
                db.Exec(con, "INSERT INTO M_NkyKyuyoShikyu (JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd, EndYmd, KoumokuName, KoteiHendouKbn) " &
                        "VALUES ('K1', 1, '3', @p0, '20000101', '99991231', @p1, @p2)", s(0), s(2), s(1))
            Next
            ' April final statements for employees 1 and 2, each with item 1 at 250000 and item 4
            ' at 10000.
            For Each k In {1, 2}
                Header(con, "T_NkyKyuyoMeisai", "K1", k, 4, #4/25/2024#)
                Item(con, "T_NkyKyuyoMeisaiShikyu", "K1", k, 4, "3", 1, 250000D)
                Item(con, "T_NkyKyuyoMeisaiShikyu", "K1", k, 4, "3", 4, 10000D)
            Next
            ' May calculation headers for three employees. Employee 3 has no April statement.
            For Each k In {1, 2, 3}
                Header(con, "T_NkyKyuyoCalc", "K1", k, 5, #5/25/2024#)
            Next
            ' Employee 1's item 1 rises to 260000. Employee 2 keeps item 1 at 250000, and only
            ' item 4 moves, to 30000. Employee 3 has item 1 only.
            Item(con, "T_NkyKyuyoCalcShikyu", "K1", 1, 5, "3", 1, 260000D)
            Item(con, "T_NkyKyuyoCalcShikyu", "K1", 2, 5, "3", 1, 250000D)
            Item(con, "T_NkyKyuyoCalcShikyu", "K1", 2, 5, "3", 4, 30000D)
            Item(con, "T_NkyKyuyoCalcShikyu", "K1", 3, 5, "3", 1, 200000D)

            db.Exec(con, "EXEC UP_NkyKoteikyuHendoCalc @JimushoID = 'K1', @NaibuID = 1, @TekiyoYmd = '20240401', @UpdateUserID = 'u'")

            Dim t = db.Query(con, "SELECT KanriID, KoteikyuHendouKbn FROM T_NkyKyuyoCalc WHERE JimushoID = 'K1' ORDER BY KanriID")
            ' Only employee 1 is expected to be marked '1'. A change on item 4 alone leaves
            ' employee 2 at '0', and employee 3, with no April statement to compare against, is
            ' also '0'.
            Assert.Equal({"1", "0", "0"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("KoteikyuHendouKbn"))).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub KyuyoCalcTotalsTheCalculationAndWritesItOverUnlockedStatements()
        Using con = db.Open()
            ' Employee 1 has an unlocked final statement whose single item (value 1) must be
            ' replaced by the two calculated pay items.
            Header(con, "T_NkyKyuyoCalc", "C1", 1, 6, #6/25/2024#)
            Item(con, "T_NkyKyuyoCalcShikyu", "C1", 1, 6, "3", 1, 300000D)
            Item(con, "T_NkyKyuyoCalcShikyu", "C1", 1, 6, "3", 2, 12000D)
            Item(con, "T_NkyKyuyoCalcKojo", "C1", 1, 6, "4", 1, 15000D)
            Item(con, "T_NkyKyuyoCalcKojo", "C1", 1, 6, "4", 7, 7000D)
            Header(con, "T_NkyKyuyoMeisai", "C1", 1, 6, #6/25/2024#)
            Item(con, "T_NkyKyuyoMeisaiShikyu", "C1", 1, 6, "3", 1, 1D)
            ' Employee 2 has a locked final statement holding 190000, against a calculated 200000.
            Header(con, "T_NkyKyuyoCalc", "C1", 2, 6, #6/25/2024#)
            Item(con, "T_NkyKyuyoCalcShikyu", "C1", 2, 6, "3", 1, 200000D)
            Header(con, "T_NkyKyuyoMeisai", "C1", 2, 6, #6/25/2024#, locked:=True)
            Item(con, "T_NkyKyuyoMeisaiShikyu", "C1", 2, 6, "3", 1, 190000D)

            db.Exec(con, "EXEC UP_NkyKyuyoCalc @JimushoID = 'C1', @NaibuID = 1, @TekiyoYmd = '20240401', @UpdateUserID = 'u'")

            Dim m = db.Query(con, "SELECT TotalShikyu, ShahoKei, KojoGokei, KojoSokei, SashihikiShikyu FROM T_NkyKyuyoMeisai WHERE JimushoID = 'C1' AND KanriID = 1").Rows(0)
            ' Pay items 300000 + 12000 = 312000. Deduction item 1 (15000) gives ShahoKei; adding
            ' item 7 (7000) gives KojoGokei 22000. Net pay is 312000 − 22000 = 290000.
            Assert.Equal(312000D, CDec(m("TotalShikyu")))
            Assert.Equal(15000D, CDec(m("ShahoKei")))
            Assert.Equal(22000D, CDec(m("KojoGokei")))
            Assert.Equal(290000D, CDec(m("SashihikiShikyu")))
            ' Two pay rows show that the old item row was replaced, not kept beside the new ones.
            Assert.Equal(2, CInt(Scalar(con, "SELECT COUNT(*) FROM T_NkyKyuyoMeisaiShikyu WHERE JimushoID = 'C1' AND KanriID = 1")))
            ' The locked statement still sums to 190000, so the calculated 200000 was not written
            ' over it.
            Assert.Equal(190000D, CDec(Scalar(con, "SELECT SUM(KoumokuSetteichi) FROM T_NkyKyuyoMeisaiShikyu WHERE JimushoID = 'C1' AND KanriID = 2")))
        End Using
    End Sub

    <Fact>
    Public Sub ConvertCalcTotalsOnlyTheConvertedMonths()
        Using con = db.Open()
            ' Final statements for April (400000) and May (500000), with headers that carry no
            ' totals.
            For Each tsuki In {4, 5}
                Header(con, "T_NkyKyuyoMeisai", "V1", 1, tsuki, New Date(2024, tsuki, 25))
                Item(con, "T_NkyKyuyoMeisaiShikyu", "V1", 1, tsuki, "3", 1, 100000D * tsuki)
            Next
            ' The month range 5 to 5 limits the run to May.
            db.Exec(con, "EXEC UP_NkyConvertCalc @JimushoID = 'V1', @NaibuID = 1, @TekiyoYmd = '20240401', @UpdateKbn = '1', " &
                    "@SubUpdateKbn = '30', @KanriID = 1, @UpdateUserID = 'u', @KyuyoMonthFrom = 5, @KyuyoMonthTo = 5, " &
                    "@ShoyoKaiFrom = 1, @ShoyoKaiTo = 1, @DataListID = 1")
            Dim t = db.Query(con, "SELECT Tsuki, TotalShikyu FROM T_NkyKyuyoMeisai WHERE JimushoID = 'V1' ORDER BY Tsuki")
            ' April's TotalShikyu stays NULL, as Header inserted it. May is totalled from its
            ' single item.
            Assert.True(IsDBNull(t.Rows(0)("TotalShikyu")))
            Assert.Equal(500000D, CDec(t.Rows(1)("TotalShikyu")))
        End Using
    End Sub

    <Fact>
    Public Sub ShahoCalcSanteiDecidesTheGradesAndStartsTheGradeHistory()
        Using con = db.Open()
            ' Three grades for both health and pension: grade 1 from 0 to 250000 (standard
            ' 240000), grade 2 from 250000 to 270000 (standard 260000), and grade 3 with lower
            ' bound 270000 (standard 280000).
            For Each g In {New Object() {1, 0D, 250000D, 240000D}, New Object() {2, 250000D, 270000D, 260000D}, New Object() {3, 270000D, 0D, 280000D}}
                db.Exec(con, "INSERT INTO M_NkyHyojunHoushuKenpo (JimushoID, StartYmd, EndYmd, KenpoToukyu, HoushuKagen, HoushuJyogen, HyojunHoushu) " &
                        "VALUES ('H1', '20000101', '99991231', @p0, @p1, @p2, @p3)", g(0), g(1), g(2), g(3))
                db.Exec(con, "INSERT INTO M_NkyHyojunHoushuKounen (JimushoID, StartYmd, EndYmd, KounenToukyu, HoushuKagen, HoushuJyogen, HyojunHoushu) " &
                        "VALUES ('H1', '20000101', '99991231', @p0, @p1, @p2, @p3)", g(0), g(1), g(2), g(3))
            Next
            ' Three months of payments: paid days 20, 21 and 10; cash 255000, 260000 and 100000;
            ' in-kind 5000, 0 and 0. Both previous grades are 1, and the new grade applies from
            ' 202409.
            db.Exec(con, "INSERT INTO T_NkyShahoSantei (JimushoID, NaibuID, KanriID, SanteiKaishiYm, TekiyoKaishiYm, JyuzenKenpoToukyu, JyuzenKounenToukyu, " &
                    "ShiharaiKisoNissu1, ShiharaiKisoNissu2, ShiharaiKisoNissu3, KinsenShiharai1, KinsenShiharai2, KinsenShiharai3, " &
                    "GenbutsuShiharai1, GenbutsuShiharai2, GenbutsuShiharai3) " &
                    "VALUES ('H1', 1, 1, '202404', '202409', 1, 1, 20, 21, 10, 255000, 260000, 100000, 5000, 0, 0)")
            ' The employee's current grade history: grade 1 from 20230901, with no end.
            db.Exec(con, "INSERT INTO M_NkyShainToukyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu, KenpoToukyu, KounenToukyu) " &
                    "VALUES ('H1', 1, 1, '20230901', '99991231', 240000, 240000, 1, 1)")

            db.Exec(con, "EXEC UP_NkyShahoCalc @JimushoID = 'H1', @NaibuID = 1, @TekiyoYmd = '20240401', @RirekiUpdateKbn = '1', @KanriID = 0, @UpdateUserID = 'u'")

            Dim s = db.Query(con, "SELECT ShikyuGoukei, ShikyuHeikin, KetteiKenpoToukyu, KetteiKenpoHoushu, KetteiKounenToukyu, KenpoToukyuSa FROM T_NkyShahoSantei WHERE JimushoID = 'H1'").Rows(0)
            ' 520000 covers months 1 and 2 only, cash plus in-kind (255000 + 5000 + 260000),
            ' leaving out month 3 with its 10 paid days. The average of 260000 falls in grade 2,
            ' one grade above the previous grade 1.
            Assert.Equal(520000D, CDec(s("ShikyuGoukei")))
            Assert.Equal(260000D, CDec(s("ShikyuHeikin")))
            Assert.Equal(2, CInt(s("KetteiKenpoToukyu")))
            Assert.Equal(260000D, CDec(s("KetteiKenpoHoushu")))
            Assert.Equal(2, CInt(s("KetteiKounenToukyu")))
            Assert.Equal(1, CInt(s("KenpoToukyuSa")))
            Dim h = db.Query(con, "SELECT StartYmd, EndYmd, KenpoToukyu FROM M_NkyShainToukyuRireki WHERE JimushoID = 'H1' ORDER BY StartYmd")
            ' The open history row is closed the day before the new grade's month starts
            ' (20240831). A grade 2 row then opens on 20240901 and ends at "99999999".
            Assert.Equal(2, h.Rows.Count)
            Assert.Equal("20240831", CStr(h.Rows(0)("EndYmd")))
            Assert.Equal("20240901", CStr(h.Rows(1)("StartYmd")))
            Assert.Equal("99999999", CStr(h.Rows(1)("EndYmd")))
            Assert.Equal(2, CInt(h.Rows(1)("KenpoToukyu")))
        End Using
    End Sub

    <Fact>
    Public Sub ShahoCalcRyoritsuWorksOutThePremiumsNotSetByHand()
        Using con = db.Open()
            ' Grade history with a standard pay of 283000 for both health and pension.
            db.Exec(con, "INSERT INTO M_NkyShainToukyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu, KenpoToukyu, KounenToukyu) " &
                    "VALUES ('R1', 1, 1, '20230901', '99991231', 283000, 283000, 20, 17)")
            ' Office rate for insurance type 1, with Ryoritsu 49.75, valid from 20240301.
            db.Exec(con, "INSERT INTO M_NkyRyoritsu (JimushoID, NaibuID, HokenShubetsu, JigyoshoID, ShahoToukyu, StartYmd, EndYmd, ZentaiRyoritsu, Ryoritsu) " &
                    "VALUES ('R1', 1, 1, 0, 0, '20240301', '99991231', 99.5, 49.75)")
            ' Employee rates for types 1 and 3, each holding a hand-set premium of 1234. Only type
            ' 3 has HokenryoKbn set.
            For Each s In {New Object() {1, False}, New Object() {3, True}}
                db.Exec(con, "INSERT INTO M_NkyShainRyoritsu (JimushoID, NaibuID, KanriID, HokenShubetsu, StartYmd, EndYmd, ZentaiRyoritsu, Ryoritsu, Hokenryo, HokenryoKbn, KaishaHokenryoKbn) " &
                        "VALUES ('R1', 1, 1, @p0, '00000000', '99999999', 183, 91.5, 1234, @p1, 0)", s(0), s(1))
            Next

            db.Exec(con, "EXEC UP_NkyShahoCalc @JimushoID = 'R1', @NaibuID = 1, @TekiyoYmd = '20240401', @RirekiUpdateKbn = '3', @KanriID = 0, @UpdateUserID = 'u'")

            Dim t = db.Query(con, "SELECT HokenShubetsu, SanteiHokenryo, Hokenryo, KaishaHokenryo FROM M_NkyShainRyoritsu WHERE JimushoID = 'R1' ORDER BY HokenShubetsu")
            ' Type 1, with HokenryoKbn off: all three premiums are expected to be 14079. This
            ' matches 283000 × 49.75 / 1000 = 14079.25 with the fraction dropped.
            Assert.Equal(14079D, CDec(t.Rows(0)("SanteiHokenryo")))
            Assert.Equal(14079D, CDec(t.Rows(0)("Hokenryo")))
            Assert.Equal(14079D, CDec(t.Rows(0)("KaishaHokenryo")))
            ' Type 3, with HokenryoKbn on: the computed 25894 matches 283000 × 91.5 / 1000 =
            ' 25894.5 with the fraction dropped, while the hand-set 1234 stays in Hokenryo.
            Assert.Equal(25894D, CDec(t.Rows(1)("SanteiHokenryo")))
            Assert.Equal(1234D, CDec(t.Rows(1)("Hokenryo")))
        End Using
    End Sub
End Class

''' <summary>
''' The report procedures on rows made here: each test uses an office of its own.
''' </summary>
<Collection("Pap05DB")>
Public Class ReportSelectTests
    ''' <summary>
    ''' Shared database with no transaction, so each test keeps to its own office ID (L1, L2, I1,
    ''' S1, N1).
    ''' </summary>
    Private ReadOnly db As DatabaseFixture

    Public Sub New(fixture As DatabaseFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Inserts a final pay statement for round 1 of month tsuki, with fixed employee, division and
    ''' branch fields (JigyoshoCode 1, BukaCode '10'). total fills TotalShikyu, KazeiTaisho and
    ''' SashihikiShikyu alike.
    ''' </summary>
    Private Sub Meisai(con As SqlConnection, jimusho As String, kanriID As Integer, shainCode As String, tsuki As Integer, shikyubi As Date, total As Decimal)
        db.Exec(con, "INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, ShainName, KoyouKbnID, KoyouKbnName, " &
                "BukaCode, BukaName, JigyoshoCode, JigyoshoName, YakushokuName, Shikyubi, TotalShikyu, KazeiTaisho, HikazeiTaisho, " &
                "KojoGokei, Chosei, KojoSokei, SashihikiShikyu, Fuyosu) VALUES (@p0, 1, @p1, 1, @p2, @p3, N'社員', 1, N'正社員', " &
                "'10', N'総務', 1, N'本社', N'', @p4, @p5, @p5, 0, 0, 0, 0, @p5, 0)", jimusho, tsuki, kanriID, shainCode, shikyubi, total)
    End Sub

    ''' <summary>
    ''' detail is appended to the table name, so "Shikyu", "Kojo" or "Kintai" picks the item table.
    ''' </summary>
    Private Sub Item(con As SqlConnection, detail As String, jimusho As String, kanriID As Integer, tsuki As Integer, kbn As String, id As Integer, value As Decimal)
        db.Exec(con, "INSERT INTO T_NkyKyuyoMeisai" & detail & " (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi) " &
                "VALUES (@p0, 1, @p1, 1, @p2, @p3, @p4, @p5)", jimusho, tsuki, kanriID, kbn, id, value)
    End Sub

    Private Sub Layout(con As SqlConnection, jimusho As String, rowNumber As Integer, kbn As String, id As Integer, title As String)
        db.Exec(con, "INSERT INTO M_NkyKyuyoListLayout (JimushoID, NaibuID, ListLayoutID, StartYmd, EndYmd, KoumokuKbn, KoumokuID, " &
                "ConnectionKbn, OutputRowNumber, TitleName, NamePosisionKbn, DataPosisionKbn, AmiKbn) " &
                "VALUES (@p0, 1, @p1, '20000101', '99991231', @p2, @p3, 0, @p1, @p4, 0, 2, 0)", jimusho, rowNumber, kbn, id, title)
    End Sub

    Private Const LayoutExec As String = "EXEC UP_NkySelectLayout @JimushoID = @p0, @NaibuID = 1, @ShikyubiFrom = NULL, @ShikyubiTo = NULL, " &
        "@Tsuki = @p1, @GetKbn = @p2, @DataKbn = @p3, @SortKey = 0, @JigyoshoCodeFrom = NULL, @JigyoshoCodeTo = NULL, " &
        "@BukaCodeFrom = NULL, @BukaCodeTo = NULL, @ShainFrom = NULL, @ShainTo = NULL, @x_KanriID = @p4"

    <Fact>
    Public Sub ScriptsCreateTheDatabase()
        ' If the script run fails, the captured console output becomes the assertion message.
        Assert.True(db.CreateResult = 0, db.CreateOutput)
        Using con = db.Open()
            Assert.Equal(64, CInt(db.Query(con, "SELECT COUNT(*) FROM M_NkyMenuControl").Rows(0)(0)))
            Assert.Equal("4.15", CStr(db.Query(con, "SELECT Revision FROM T_FwkVersionControl WHERE JimushoID = 'Jalnorex00' AND SubSystemID = 'Fwk'").Rows(0)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub LayoutTitlesComeInRowOrderAndMarkTimeItems()
        Using con = db.Open()
            ' JikanKbn '1' for the office and KintaiInputKbn 2 for the 残業 item are the settings
            ' under which that item is expected to be flagged.
            db.Exec(con, "INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd, JikanKbn) VALUES ('L1', 1, '20000101', '99991231', '1')")
            db.Exec(con, "INSERT INTO M_NkyKyuyoKintai (JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd, EndYmd, KoumokuName, KintaiInputKbn) " &
                    "VALUES ('L1', 1, '1', 3, '20000101', '99991231', N'残業', 2)")
            ' Inserted out of order: row 2 first, then row 1.
            Layout(con, "L1", 2, "1", 3, "残業")
            Layout(con, "L1", 1, "3", 1, "基本給")
            ' GetKbn "1" with no month returns the titles.
            Dim t = db.Query(con, LayoutExec, "L1", DBNull.Value, "1", "0", DBNull.Value)
            ' Two titles sorted by OutputRowNumber: 基本給 first with SpecialShoriKbn 0, then the 残業
            ' item with 1.
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal("基本給", CStr(t.Rows(0)("TitleName")))
            Assert.Equal(0, CInt(t.Rows(0)("SpecialShoriKbn")))
            Assert.Equal(2, CInt(t.Rows(1)("OutputRowNumber")))
            Assert.Equal(1, CInt(t.Rows(1)("SpecialShoriKbn")))
        End Using
    End Sub

    <Fact>
    Public Sub LayoutDataPutsEachItemOnItsRowAndTotalsTheCompany()
        Using con = db.Open()
            ' Row 1 takes pay item 1, and row 2 takes deduction item 7.
            Layout(con, "L2", 1, "3", 1, "基本給")
            Layout(con, "L2", 2, "4", 7, "所得税")
            ' KanriID 1 has code "002" and KanriID 2 has "001", so code order differs from ID
            ' order.
            Meisai(con, "L2", 1, "002", 4, #4/25/2024#, 300000D)
            Meisai(con, "L2", 2, "001", 4, #4/25/2024#, 250000D)
            Item(con, "Shikyu", "L2", 1, 4, "3", 1, 300000D)
            Item(con, "Kojo", "L2", 1, 4, "4", 7, 8000D)
            Item(con, "Shikyu", "L2", 2, 4, "3", 1, 250000D)
            Item(con, "Kojo", "L2", 2, 4, "4", 7, 5000D)

            ' DataKbn "0" gives one row per employee, sorted by employee code, so "001" (KanriID
            ' 2) comes first. Its OutputValue1 and OutputValue2 carry its row 1 and row 2 items.
            Dim t = db.Query(con, LayoutExec, "L2", 4, "0", "0", DBNull.Value)
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal("001", CStr(t.Rows(0)("ShainCode")))
            Assert.Equal(250000D, CDec(t.Rows(0)("OutputValue1")))
            Assert.Equal(5000D, CDec(t.Rows(0)("OutputValue2")))

            ' DataKbn "2" gives a single company row with both employees summed: 250000 + 300000 =
            ' 550000 and 5000 + 8000 = 13000.
            Dim total = db.Query(con, LayoutExec, "L2", 4, "0", "2", DBNull.Value)
            Assert.Equal(1, total.Rows.Count)
            Assert.Equal(2, CInt(total.Rows(0)("JigyoshoCode")))
            Assert.Equal(550000D, CDec(total.Rows(0)("OutputValue1")))
            Assert.Equal(13000D, CDec(total.Rows(0)("OutputValue2")))

            ' The management-ID filter "1" keeps only employee 1.
            Dim picked = db.Query(con, LayoutExec, "L2", 4, "0", "0", "1")
            Assert.Equal(1, picked.Rows.Count)
            Assert.Equal(1, CInt(picked.Rows(0)("KanriID")))
        End Using
    End Sub

    <Fact>
    Public Sub KyuyoIchiranSplitsItemsIntoTheListColumns()
        Using con = db.Open()
            ' Pay masters with display orders: ID 1 has order 1, ID 10 has order 2, and ID 11 has
            ' no order (the fixture's command turns Nothing into DBNull). The values bind as ID,
            ' name, order.
            For Each s In {New Object() {1, 1, "基本給"}, New Object() {10, 2, "役職手当"}, New Object() {11, Nothing, "臨時手当"}}
                db.Exec(con, "INSERT INTO M_NkyKyuyoShikyu (JimushoID, NaibuID, KoumokuKbn, KoumokuID, StartYmd, EndYmd, KoumokuName, HyojiJunjo) " &
                        "VALUES ('I1', 1, '3', @p0, '20000101', '99991231', @p1, @p2)", s(0), s(2), s(1))
            Next
            ' The header total of 330000 equals the three pay items, 300000 + 20000 + 10000.
            Meisai(con, "I1", 1, "001", 5, #5/25/2024#, 330000D)
            Item(con, "Shikyu", "I1", 1, 5, "3", 1, 300000D)
            Item(con, "Shikyu", "I1", 1, 5, "3", 10, 20000D)
            Item(con, "Shikyu", "I1", 1, 5, "3", 11, 10000D)
            Item(con, "Kojo", "I1", 1, 5, "4", 1, 15000D)
            Item(con, "Kojo", "I1", 1, 5, "4", 7, 8000D)
            Dim t = db.Query(con, "EXEC UP_NkySelectKyuyoIchiran @JimushoID = 'I1', @NaibuID = 1, @Shikyubi = '20240525', " &
                             "@ShikyubiFrom = NULL, @ShikyubiTo = NULL, @Tsuki = 5, @SortKey = 0, @JigyoshoCodeFrom = NULL, " &
                             "@JigyoshoCodeTo = NULL, @BukaCodeFrom = NULL, @BukaCodeTo = NULL, @ShainFrom = NULL, @ShainTo = NULL, @x_KanriID = NULL")
            Assert.Equal(1, t.Rows.Count)
            Dim r = t.Rows(0)
            ' Item 1 lands in Kihonkyu, item 10 (display order 2) in Shikyu02, and item 11, which
            ' has no order, in SonotaShikyuKei.
            Assert.Equal(300000D, CDec(r("Kihonkyu")))
            Assert.Equal(20000D, CDec(r("Shikyu02")))
            Assert.Equal(10000D, CDec(r("SonotaShikyuKei")))
            ' Deduction item 1 appears as KenkoHoken and item 7 as Shutokuzei. HoteiKojokei is
            ' their sum, 15000 + 8000 = 23000.
            Assert.Equal(15000D, CDec(r("KenkoHoken")))
            Assert.Equal(8000D, CDec(r("Shutokuzei")))
            Assert.Equal(23000D, CDec(r("HoteiKojokei")))
            ' TotalShikyu comes from the header.
            Assert.Equal(330000D, CDec(r("TotalShikyu")))
        End Using
    End Sub

    <Fact>
    Public Sub SyoyoIchiranTaxesTheBonusAfterSocialInsurance()
        Using con = db.Open()
            ' Bonus statement with Tsuki 0 and Kai 1; both the total and the taxable base are
            ' 500000.
            db.Exec(con, "INSERT INTO T_NkyShoyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, ShainCode, ShainName, Shikyubi, TotalShikyu, KazeiTaisho) " &
                    "VALUES ('S1', 1, 0, 1, 1, '001', N'社員', '20240710', 500000, 500000)")
            ' Deduction items 1, 3, 6 and 7, holding 25000, 45750, 3000 and 20000.
            For Each k In {New Object() {1, 25000D}, New Object() {3, 45750D}, New Object() {6, 3000D}, New Object() {7, 20000D}}
                db.Exec(con, "INSERT INTO T_NkyShoyoMeisaiKojo (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi) " &
                        "VALUES ('S1', 1, 0, 1, 1, '4', @p0, @p1)", k(0), k(1))
            Next
            Dim t = db.Query(con, "EXEC UP_NkySelectSyoyoIchiran @JimushoID = 'S1', @NaibuID = 1, @Shikyubi = '20240710', " &
                             "@ShikyubiFrom = NULL, @ShikyubiTo = NULL, @Kai = 1, @SortKey = 0, @JigyoshoCodeFrom = NULL, " &
                             "@JigyoshoCodeTo = NULL, @BukaCodeFrom = NULL, @BukaCodeTo = NULL, @ShainFrom = NULL, @ShainTo = NULL, @x_KanriID = NULL")
            Assert.Equal(1, t.Rows.Count)
            ' 500000 − (25000 + 45750 + 3000) = 426250, so items 1, 3 and 6 come off the taxable
            ' base but item 7 does not. All four items sum to 93750.
            Assert.Equal(426250D, CDec(t.Rows(0)("Kazeitaisho")))
            Assert.Equal(93750D, CDec(t.Rows(0)("HoteiKojokei")))
        End Using
    End Sub

    <Fact>
    Public Sub NenkanListsEachMonthPerEmployeeAndCountsThemForTheCompany()
        Using con = db.Open()
            ' Employee 1 has April (300000) and May (310000) statements; employee 2 has an April
            ' (200000) statement only.
            Meisai(con, "N1", 1, "001", 4, #4/25/2024#, 300000D)
            Meisai(con, "N1", 1, "001", 5, #5/25/2024#, 310000D)
            Meisai(con, "N1", 2, "002", 4, #4/25/2024#, 200000D)
            ' Employee 1's May attendance item (kind '6', ID 3), with value 2.
            Item(con, "Kintai", "N1", 1, 5, "6", 3, 2D)
            ' Branch codes in the employee master: KanriID 1 is in branch 2 and KanriID 2 in
            ' branch 1. The statements themselves all carry JigyoshoCode 1.
            For Each e In {New Object() {1, 2}, New Object() {2, 1}}
                db.Exec(con, "INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, JigyoshoCode) " &
                        "VALUES ('N1', 1, @p0, '20240401', '99991231', @p1)", e(0), e(1))
            Next
            Dim kojin = db.Query(con, "EXEC UP_NkySelectNenkanKojin @JimushoID = 'N1', @NaibuID = 1, @GyomuDate = '20240531', " &
                                 "@JigyoshoCodeFrom = NULL, @JigyoshoCodeTo = NULL, @BukaCodeFrom = NULL, @BukaCodeTo = NULL, " &
                                 "@ShainCodeFrom = NULL, @ShainCodeTo = NULL, @TaishokuYmd = NULL, @ShikyubiFrom = '2024/04/01', " &
                                 "@ShikyubiTo = '2025/03/31', @x_KanriID = NULL")
            ' One row per employee and month. KanriID 2 (master branch 1) comes before KanriID 1
            ' (branch 2). KanriID 1's May row comes last and carries the attendance value 2 as
            ' Yukyu02.
            Assert.Equal(3, kojin.Rows.Count)
            Assert.Equal({2, 1, 1}, kojin.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("KanriID"))).ToArray())
            Assert.Equal(5, CInt(kojin.Rows(2)("ShikyuMonth")))
            Assert.Equal(2D, CDec(kojin.Rows(2)("Yukyu02")))
            Dim kaisya = db.Query(con, "EXEC UP_NkySelectNenkanKaisya @GyomuDate = '20240531', @JimushoID = 'N1', @NaibuID = 1, " &
                                  "@ShikyubiFrom = '2024/04/01', @ShikyubiTo = '2025/03/31', @JigyoshoCodeFrom = NULL, @JigyoshoCodeTo = NULL, " &
                                  "@BukaCodeFrom = NULL, @BukaCodeTo = NULL, @ShainCodeFrom = NULL, @ShainCodeTo = NULL, @x_KanriID = NULL")
            ' Two company rows. The first holds the two April statements: 2 employees and 300000 +
            ' 200000 = 500000.
            Assert.Equal(2, kaisya.Rows.Count)
            Assert.Equal(2, CInt(kaisya.Rows(0)("ShainCount")))
            Assert.Equal(500000D, CDec(kaisya.Rows(0)("TotalShikyu")))
        End Using
    End Sub
End Class

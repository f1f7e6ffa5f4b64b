''' <summary>
''' The table-valued functions of the text file conversion, joined as NkyTextConvertShoriChoiceOutputDac
''' joins them, on rows made here.
''' </summary>
<Collection("Pap05DB")>
Public Class TextConvertFunctionTests
    ''' <summary>
    ''' xUnit passes the one DatabaseFixture of the "Pap05DB" collection to every test class in that
    ''' collection, so each test shares the same database through it.
    ''' </summary>
    Private ReadOnly db As DatabaseFixture

    Public Sub New(fixture As DatabaseFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub FunctionsGiveTheEmployeeAndMonthItemsUnderTheirItemColumns()
        Using con = db.Open()
            ' The employee key X1/1/7 with StartYmd 20240401 is the key that both the outer table
            ' M and the two functions are joined on, so every inserted row must carry it.
            db.Exec(con, "INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName) " &
                    "VALUES ('X1', 1, 7, '20240401', '99991231', '007', N'山田')")
            ' FuyoID 2 is the dependant that the query reads back as FuyoName_2.
            db.Exec(con, "INSERT INTO M_NkyShainFuyosha (JimushoID, NaibuID, KanriID, FuyoID, StartYmd, EndYmd, FuyoName) " &
                    "VALUES ('X1', 1, 7, 2, '20240401', '99991231', N'山田花子')")
            ' The month-4, Kai-1 pay row gives TotalShikyu 310000, which the query reads as
            ' TotalShikyu_30.
            db.Exec(con, "INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID, TotalShikyu) VALUES ('X1', 1, 4, 1, 7, 310000)")
            ' One payment item (KoumokuKbn '3', KoumokuID 1) worth 300000, which the test expects
            ' under the column KoumokuSetteichi_33_1.
            db.Exec(con, "INSERT INTO T_NkyKyuyoMeisaiShikyu (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi) " &
                    "VALUES ('X1', 1, 4, 1, 7, '3', 1, 300000)")
            ' Arguments bind in order as @p0..@p4 = X1, 1, 7, 20240401, 20240501; the pay function
            ' takes the literal month 4 in place of @p4, and "top 1" keeps each joined function to
            ' one row, so one employee gives one result row.
            Dim t = db.Query(con, "select A.[ShainName] as [氏名], A.[FuyoName_2] as [扶養者２], C04.[KoumokuSetteichi_33_1] as [基本給(4月)], " &
                             "C04.[TotalShikyu_30] as [総支給(4月)] " &
                             "from M_NkyShainInfo M with (nolock) " &
                             "inner join (select top 1 * from UF_NkyTextConvertShainMaster(@p0,@p1,@p2,@p3,@p4)) A " &
                             "on A.JimushoID=M.JimushoID and A.NaibuID=M.NaibuID and A.KanriID=M.KanriID and A.StartYmd=M.StartYmd " &
                             "inner join (select top 1 * from UF_NkyTextConvertKyuyoData(@p0,@p1,@p2,@p3,4)) C04 " &
                             "on C04.JimushoID=M.JimushoID and C04.NaibuID=M.NaibuID and C04.KanriID=M.KanriID and C04.StartYmd=M.StartYmd " &
                             "where M.JimushoID=@p0 and M.NaibuID=@p1 and M.KanriID=@p2 and M.StartYmd=@p3",
                             "X1", 1, 7, "20240401", "20240501")
            ' More than one row here would mean a join matched several rows.
            Assert.Equal(1, t.Rows.Count)
            Assert.Equal("山田", CStr(t.Rows(0)("氏名")))
            Assert.Equal("山田花子", CStr(t.Rows(0)("扶養者２")))
            ' CDec converts whatever numeric type the function returns, so the check compares
            ' values, not column types.
            Assert.Equal(300000D, CDec(t.Rows(0)("基本給(4月)")))
            Assert.Equal(310000D, CDec(t.Rows(0)("総支給(4月)")))
        End Using
    End Sub
End Class

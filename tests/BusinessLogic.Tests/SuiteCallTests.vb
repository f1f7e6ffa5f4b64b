Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' The calls that the suite's other subsystems make into the payroll subsystem (no screen of the
''' program calls them): the resident-tax file for eLTAX, company information, the report limit
''' check, the My Number module's calls and the year transfer.
''' </summary>
<Collection("Pap05DB")>
Public Class SuiteCallTests

    ''' <summary>
    ''' Database fixture shared by the Pap05DB collection; its Exec and Query calls each run on a
    ''' new connection.
    ''' </summary>
    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' Context for client K1, NaibuID 1, subsystem Nky; K1 matches the M_CmmKomonsakiInfo rows that
    ''' the export and transfer tests insert.
    ''' </summary>
    Private Shared Function Context(ByVal jimushoID As String) As NkyUserContextData
        Dim c As New NkyUserContextData()
        c.JimushoID = jimushoID
        c.SubSystemID = "Nky"
        c.Komonsaki = New KomonsakiSelectData()
        c.Komonsaki.NaibuID = 1
        c.Komonsaki.KomonsakiID = "K1"
        c.User = New UserData()
        c.User.UserID = "tester"
        Return c
    End Function

    ''' <summary>
    ''' Commits only after work returns, so the writes of methods that take the caller's connection
    ''' and transaction become visible to the fixture's later queries on other connections; if work
    ''' throws, Commit is not reached.
    ''' </summary>
    Private Shared Sub InTransaction(ByVal work As Action(Of SqlConnection, SqlTransaction))
        Using con As SqlConnection = Connection.Create("Pap05DB")
            con.Open()
            Dim trans As SqlTransaction = con.BeginTransaction()
            work(con, trans)
            trans.Commit()
        End Using
    End Sub

    <Fact>
    Public Sub ExportJuminzeiTokubetsuChoshu_WritesTheMunicipalitysLineWithItsReiwaPaymentMonth()
        ' June 2026's pay (paid 2026-06-25) deducts 12000 for Chiyoda: 納期 令和8年6月 is "806"
        db.Exec("INSERT INTO M_CmmKomonsakiInfo (JimushoID, NaibuID, KomonsakiID) VALUES ('DS1', 1, 'K1')")
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd, JyuminzeiChoshuStartKbn) VALUES ('DS1', 1, '00000000', '99999999', '0')")
        ' Pay date of month 6 round 1 is 2026-06-25, which places this pay in June 2026, the month
        ' requested below.
        db.Exec("INSERT INTO M_NkyKyuyoShikyubi (JimushoID, NaibuID, ShikyuKbnID, Tsuki, Kai, StartYmd, EndYmd, Shikyubi, InputFlg) VALUES ('DS1', 1, 0, 6, 1, '00000000', '99999999', '2026-06-25', 1)")
        db.Exec("INSERT INTO T_NkyKyuyoMeisai (JimushoID, NaibuID, Tsuki, Kai, KanriID) VALUES ('DS1', 1, 6, 1, 1)")
        ' Deduction with attribute code 008 and amount 12000; that amount appears in the exported
        ' line.
        db.Exec("INSERT INTO T_NkyKyuyoMeisaiKojo (JimushoID, NaibuID, Tsuki, Kai, KanriID, KoumokuKbn, KoumokuID, KoumokuSetteichi, KoumokuZokuseiCode) VALUES ('DS1', 1, 6, 1, 1, '2', 8, 12000, '008')")
        db.Exec("INSERT INTO M_NkyShainJyuminzei (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShichosonCode, JyuminzeiChoshuKbn) VALUES ('DS1', 1, 1, '00000000', '99999999', '131016', '1')")
        ' The municipality master maps 131016 to designation number 12345678, the fourth field of
        ' the exported line.
        db.Exec("INSERT INTO M_NkyShichoson (JimushoID, NaibuID, ShichosonID, StartYmd, EndYmd, ShichosonCode, ShiteiCode) VALUES ('DS1', 1, 1, '00000000', '99999999', '131016', '12345678')")
        db.Exec("INSERT INTO M_CmmShikuchosonCode (ShikuchosonCode) VALUES ('131016')")
        Dim file As String = IO.Path.GetTempFileName()

        ' 2026 and 6 select the year and month; the temp file path receives the text.
        Dim result() As String = New NkyDssRendoLogic().ExportJuminzeiTokubetsuChoshu(Context("DS1"), 0, 2026, 6, 0, file)

        Assert.Equal(New String() {"202606", "131016"}, result)
        ' Line index 1 is the municipality line; 806 is Reiwa 8 (2026 - 2018) with month 06, then
        ' the designation number, one person and 12000.
        Assert.Equal("3,131016,806,12345678,1,12000,0,0,1,12000,,", IO.File.ReadAllLines(file)(1))
    End Sub

    <Fact>
    Public Sub KaishaInfo_SetDataStoresTheValueChangedInWhatGetDataGave()
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd, KyuyoShimebi) VALUES ('KI1', 1, '00000000', '99999999', 25)")
        Dim logic As New NkyKaishaInfoBussinessLogic()
        Dim data As NkyKaishaInfoData = logic.GetData(Context("KI1"))
        ' Changes the closing day from 25 to 20 in the dataset that GetData returned, which
        ' SetData then writes back.
        data.NkyBasicInfoData.M_NkyBasicInfo(0)("KyuyoShimebi") = 20

        logic.SetData(Context("KI1"), data)

        Assert.Equal(20, CInt(db.Query("SELECT KyuyoShimebi FROM M_NkyBasicInfo WHERE JimushoID = 'KI1'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub AllLimitCheck_CutsTextToItsShiftJisBytesAndNumbersToTheirLastDigits()
        Dim ds As New DataSet()
        Dim basic As DataTable = ds.Tables.Add("M_NkyBasicInfo")
        basic.Columns.Add("NofushoName", GetType(String))
        ' Forty full-width katakana take 80 bytes in Shift_JIS, two per character.
        basic.Rows.Add(New String("ア"c, 40))
        Dim meisai As DataTable = ds.Tables.Add("M_NkyNofushoMeisai")
        meisai.Columns.Add("KyuyoJinin", GetType(Integer))
        meisai.Rows.Add(1234567)

        Call New NkyLimitCheckLogic().AllLimitCheck(Context("LC1"), ds)

        ' The name is cut to 31 whole characters (62 bytes), and the head count 1234567 keeps its
        ' last five digits, 34567.
        Assert.Equal(New String("ア"c, 31), basic.Rows(0)(0))
        Assert.Equal(34567, meisai.Rows(0)(0))
    End Sub

    <Fact>
    Public Sub NkyToMnb_GivesTheEmployeeWithSpouseAndDependants()
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName) VALUES ('MN1', 1, 1, '00000000', '99999999', '000001', N'Yamada Taro')")
        db.Exec("INSERT INTO M_NkyShainHaigusha (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, HaiName, HaiKojoKbn) VALUES ('MN1', 1, 1, '00000000', '99999999', N'Yamada Hanako', '1')")
        ' Dependant with FuyoID 2 and FuyoResultKbn 5; the result reports it in the columns ending
        ' in 2.
        db.Exec("INSERT INTO M_NkyShainFuyosha (JimushoID, NaibuID, KanriID, FuyoID, StartYmd, EndYmd, FuyoName, FuyoResultKbn) VALUES ('MN1', 1, 1, 2, '00000000', '99999999', N'Yamada Jiro', '5')")

        ' The employee is looked up by code 000001 within the context's office and client; the
        ' first row of the first table carries the employee, spouse and dependant.
        Dim row As DataRow = New NkyToMnbBusinessLogic().NkyToMnb(Context("MN1"), "000001").Tables(0).Rows(0)

        Assert.Equal("Yamada Taro", row("ShainName"))
        Assert.Equal("Yamada Hanako", row("HaiName"))
        Assert.Equal("Yamada Jiro", row("FuyoName2"))
        ' FuyoResultKbn 5 comes back as a false FuyoKojoResultKbn2.
        Assert.False(CBool(row("FuyoKojoResultKbn2")))
    End Sub

    <Fact>
    Public Sub NkyResetFlgAndNkyRecalcFlg_SetTheFlagsThatGetResetFlgReads()
        ' Both flags start at 0, so True values read afterwards come from the two calls.
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd, MyNumberResetFlg, MyNumberRecalcFlg) VALUES ('MF1', 1, '00000000', '99999999', 0, 0)")
        Dim logic As New NkyToMnbBusinessLogic()

        ' Both calls share one transaction, which InTransaction commits before GetResetFlg reads
        ' the flags, keyed by column name, on its own connection.
        InTransaction(Sub(con, trans)
                          logic.NkyResetFlg(Context("MF1"), False, New Integer() {1}, con, trans)
                          logic.NkyRecalcFlg(Context("MF1"), True, Nothing, con, trans)
                      End Sub)

        Dim flags As Dictionary(Of String, Boolean) = logic.GetResetFlg(Context("MF1"))
        Assert.True(flags("MyNumberResetFlg"))
        Assert.True(flags("MyNumberRecalcFlg"))
    End Sub

    <Fact>
    Public Sub ExecTransfer_CopiesTheClientsPayrollRowsToItsNextYear()
        ' Target client NaibuID 2 with business year 2027, the year after the context's 2026 year
        ' end.
        db.Exec("INSERT INTO M_CmmKomonsakiInfo (JimushoID, NaibuID, KomonsakiID, FromJigyoNendo, ToJigyoNendo) VALUES ('TR1', 2, 'K1', '2027-01-01', '2027-12-31')")
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, EndYmd, KyuyoShimebi) VALUES ('TR1', 1, '00000000', '99999999', 20)")
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode) VALUES ('TR1', 1, 1, '00000000', '99999999', '000001')")
        ' Context of client NaibuID 1, whose basic info and employee row are the source of the
        ' copy.
        Dim c As NkyUserContextData = Context("TR1")
        c.Komonsaki.ToJigyoNendo = New Date(2026, 12, 31)
        Dim code As Integer = -1

        ' Rows appear under NaibuID 2, the argument passed here; the transfer writes on the
        ' caller's transaction, which InTransaction commits.
        InTransaction(Sub(con, trans) code = New NkyTransferKyuyoLogic().ExecTransfer(c, con, trans, New KomonsakiSelectData(), 2, Nothing).Code)

        Assert.Equal(0, code)
        Assert.Equal(20, CInt(db.Query("SELECT KyuyoShimebi FROM M_NkyBasicInfo WHERE JimushoID = 'TR1' AND NaibuID = 2").Rows(0)(0)))
        ' The basic info and the employee row now also exist under NaibuID 2 with their source
        ' values.
        Assert.Equal("000001", db.Query("SELECT ShainCode FROM M_NkyShainInfo WHERE JimushoID = 'TR1' AND NaibuID = 2").Rows(0)(0))
    End Sub

End Class

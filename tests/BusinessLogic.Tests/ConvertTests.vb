''' <summary>
''' The data conversion that the menu runs for a client whose data is older than the program
''' (NkyConvertBusinessLogic.ConvertControl through NkyConvertBusinessLogicGW): each step from
''' the stored UpdateVersion on, then the client is stamped with the last version.
''' </summary>
<Collection("Pap05DB")>
Public Class ConvertTests

    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    ''' <summary>
    ''' The items and rates that the later steps rename or set, for client 1 of the office, and
    ''' the context of that client (year from April 2024, working date 1 June 2024).
    ''' </summary>
    Private Function ClientWithTheLaterStepsRows(ByVal jimushoID As String) As NkyUserContextData
        db.Exec("INSERT INTO M_NkyDataKoumoku (JimushoID, NaibuID, DataKoumokuKbn, DataKoumokuID, DataSubKoumokuID, StartYmd, EndYmd, DataKoumokuName) " &
                "VALUES (@p0, 1, '42', 1, 0, '00000000', '99999999', @p1)", jimushoID, "住民税個人番号")
        For Each id As Integer In {5, 6}
            db.Exec("INSERT INTO M_NkyDataKoumoku (JimushoID, NaibuID, DataKoumokuKbn, DataKoumokuID, DataSubKoumokuID, StartYmd, EndYmd, DataKoumokuName) " &
                    "VALUES (@p0, 1, '02', @p1, 0, '00000000', '99999999', N'Kafu')", jimushoID, id)
        Next
        db.Exec("INSERT INTO M_NkyRyoritsu (JimushoID, NaibuID, HokenShubetsu, JigyoshoID, ShahoToukyu, StartYmd, EndYmd, ZentaiRyoritsu, Ryoritsu) " &
                "VALUES (@p0, 1, 9, 0, 0, '00000000', '99999999', 0, 0)", jimushoID)
        db.Exec("INSERT INTO M_NkyCommonRyoritsu (JimushoID, StartYmd, EndYmd, HokenShubetsu, ZentaiRyoritsu, Ryoritsu) VALUES (@p0, '00000000', '99999999', 8, 0, 0)", jimushoID)
        Dim context As New NkyUserContextData()
        context.JimushoID = jimushoID
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.Komonsaki.FromJigyoNendo = New Date(2024, 4, 1)
        context.GyomuDate = New Date(2024, 6, 1)
        context.User = New UserData()
        context.User.UserID = "tester"
        Return context
    End Function

    <Fact>
    Public Sub ConvertControl_From20191218_RunsEveryStepToTheLastVersion()
        ' The 2020 step turns the simplified form off (KaniYoshikiKbn "0") and raises a pension
        ' grade 31 valid on 1 September 2020 whose health remuneration is 650,000 or more to
        ' grade 32 at 650,000; the 2022 step renames the resident-tax number item (kind 42);
        ' the last step (February 2026) sets the employment insurance rate of April 2026
        ' (1.15, where it is still 0) and adds the parking-fee item; the client ends on the last
        ' version.
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, UpdateVersion, KaniYoshikiKbn) VALUES ('CV1', 1, '20240101', '20191218', '1')")
        db.Exec("INSERT INTO M_NkyShainToukyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoHoushu, KounenHoushu, KenpoToukyu, KounenToukyu) " &
                "VALUES ('CV1', 1, 1, '20200901', '99991231', 650000, 620000, 40, 31)")
        Dim context As NkyUserContextData = ClientWithTheLaterStepsRows("CV1")
        Dim logic As New NkyConvertBusinessLogic()

        Assert.True(logic.ConvertCheck(context))
        Assert.True(logic.ConvertControl(context))

        Assert.False(logic.ConvertCheck(context))
        Dim basic As DataRow = db.Query("SELECT UpdateVersion, KaniYoshikiKbn FROM M_NkyBasicInfo WHERE JimushoID = 'CV1'").Rows(0)
        Assert.Equal("20260227", CStr(basic("UpdateVersion")))
        Assert.Equal("0", CStr(basic("KaniYoshikiKbn")))
        Dim toukyu As DataRow = db.Query("SELECT KounenHoushu, KounenToukyu FROM M_NkyShainToukyuRireki WHERE JimushoID = 'CV1'").Rows(0)
        Assert.Equal(32, CInt(toukyu("KounenToukyu")))
        Assert.Equal(650000D, CDec(toukyu("KounenHoushu")))
        Assert.Equal("住民税宛名番号", CStr(db.Query("SELECT DataKoumokuName FROM M_NkyDataKoumoku WHERE JimushoID = 'CV1' AND DataKoumokuKbn = '42'").Rows(0)(0)))
        Assert.Equal("駐車場代", CStr(db.Query("SELECT DataKoumokuName FROM M_NkyDataKoumoku WHERE JimushoID = 'CV1' AND DataKoumokuKbn = '05' AND DataKoumokuID = 22").Rows(0)(0)))
        Assert.Equal(1.15D, CDec(db.Query("SELECT Ryoritsu FROM M_NkyCommonRyoritsu WHERE JimushoID = 'CV1' AND HokenShubetsu = 8").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ConvertControl_From20170403_SetsTheSpouseFlagOnlyForTheEmployeeWhoseSpouseIsManaged()
        ' The 2017 step sets NenchoHaiKojoKbn "1" for an employee whose own spouse row has
        ' HaiKubunKanri "1" and "0" for the others.
        db.Exec("INSERT INTO M_NkyBasicInfo (JimushoID, NaibuID, StartYmd, UpdateVersion) VALUES ('CV2', 1, '20240101', '20170403')")
        For Each kanriID As Integer In {1, 2}
            db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd) VALUES ('CV2', 1, @p0, '20240101', '99991231')", kanriID)
        Next
        db.Exec("INSERT INTO M_NkyShainHaigusha (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, HaiKubunKanri) VALUES ('CV2', 1, 1, '20240101', '99991231', '1')")
        Dim context As NkyUserContextData = ClientWithTheLaterStepsRows("CV2")

        Assert.True(New NkyConvertBusinessLogic().ConvertControl(context))

        Dim flags As DataTable = db.Query("SELECT KanriID, NenchoHaiKojoKbn FROM M_NkyShainInfo WHERE JimushoID = 'CV2' ORDER BY KanriID")
        Assert.Equal("1", CStr(flags.Rows(0)("NenchoHaiKojoKbn")))
        Assert.Equal("0", CStr(flags.Rows(1)("NenchoHaiKojoKbn")))
    End Sub

End Class

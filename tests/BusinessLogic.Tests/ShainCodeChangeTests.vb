''' <summary>
''' The employee code change screen (frmNkyShainCodeChange through NkyShainCodeChangeBussinessLogicGW):
''' GetData reads the employee rows valid on the business date, SetData writes them back
''' (delete and insert of that date's history rows) in one transaction.
''' </summary>
<Collection("Pap05DB")>
Public Class ShainCodeChangeTests

    Private ReadOnly db As ServerFixture

    Public Sub New(ByVal fixture As ServerFixture)
        db = fixture
    End Sub

    <Fact>
    Public Sub SetData_StoresTheNewCode_KeepsTheOtherEmployeeAndTheMonthlyReductionFlag()
        ' Employee 1 (code 0001, excluded from the monthly tax reduction) becomes 0101;
        ' employee 2 keeps 0002. The year-end adjustment link is off, so nothing else runs.
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName, SpecialKojoTaishoKbn) " &
                "VALUES ('CC1', 1, 1, '20240101', '99991231', '0001', N'Ichiro', 1)")
        db.Exec("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName, SpecialKojoTaishoKbn) " &
                "VALUES ('CC1', 1, 2, '20240101', '99991231', '0002', N'Jiro', 0)")
        Dim context As New NkyUserContextData()
        context.JimushoID = "CC1"
        context.Komonsaki = New KomonsakiSelectData()
        context.Komonsaki.NaibuID = 1
        context.GyomuDate = New Date(2024, 6, 1)
        context.User = New UserData()
        context.User.UserID = "tester"
        Dim logic As New NkyShainCodeChangeBussinessLogic()

        Dim data As NkyShainCodeChangeResultData = logic.GetData(context)
        Assert.Equal(2, data.NkyShainInfoData.M_NkyShainInfo.Rows.Count)
        data.NkyShainInfoData.M_NkyShainInfo.Select("KanriID = 1")(0)("ShainCode") = "0101"
        data.ShainCodeBefore = "0001"
        data.ShainCodeAfter = "0101"
        data.NenchoRenkeiYukoFlg = False
        logic.SetData(context, data)

        Dim t As DataTable = db.Query("SELECT KanriID, ShainCode, SpecialKojoTaishoKbn FROM M_NkyShainInfo WHERE JimushoID = 'CC1' ORDER BY KanriID")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("0101", CStr(t.Rows(0)("ShainCode")))
        Assert.True(CBool(t.Rows(0)("SpecialKojoTaishoKbn")))
        Assert.Equal("0002", CStr(t.Rows(1)("ShainCode")))
        Assert.False(CBool(t.Rows(1)("SpecialKojoTaishoKbn")))
    End Sub

End Class

Imports Jalnorex.Ixvorio.Nky.UI.net.essamcloud.www

''' <summary>
''' The cloud payslip jobs (J30 pay slips, J31 member check, J70 withholding slips) call the portal through
''' 010's SOAP client CloudServiceService; here the portal is the stand-in (stubs/CloudService), and what it
''' received is read back from it. Each test registers a company of its own.
''' </summary>
<Collection("Services")>
Public Class CloudServiceTests

    Private ReadOnly fixture As ServicesFixture

    Public Sub New(ByVal fixture As ServicesFixture)
        Me.fixture = fixture
    End Sub

    Private Function NewCompany() As String
        ' A random 13-character groupID gives each test its own company; the name is URL-escaped
        ' because it is Japanese.
        Dim groupID As String = "T" & Guid.NewGuid().ToString("N").Substring(0, 12)
        fixture.StubRequest("POST", "stub/company?groupID=" & groupID & "&name=" & Uri.EscapeDataString("試験商事"))
        Return groupID
    End Function

    Private Function NewService() As CloudServiceService
        Dim css As New CloudServiceService()
        css.Url = New Uri(New Uri(fixture.CloudServiceUrl), New Uri(css.Url).AbsolutePath).ToString()
        Return css
    End Function

    <Fact>
    Public Sub SetPayDeliversTheMonthsSlipsAndTheEmployeesBecomeMembers()
        Dim groupID As String = NewCompany()
        ' The slip data as NkyCommon.SendKyuyoCloudMeisaiData builds it: each value with its Specified flag.
        Dim payData As New payData With {.nen = 2025, .nenSpecified = True, .tsuki = 4, .tsukiSpecified = True, .comment = "4月分"}
        ' XmlSerializer sends a value-type field only when its Specified flag is True; without the
        ' flags, nen, tsuki, the amounts and locationNo would be left out of the request.
        Dim header As New payHeader With {.employeeCD = "000123", .employeeName = "山田　太郎", .employeeNameRuby = "やまだ　たろう",
            .shikyuDate = New Date(2025, 4, 25), .shikyuDateSpecified = True, .taxKbn = String.Empty,
            .fuyoSuu = 2, .fuyoSuuSpecified = True, .kazeiSogaku = 280000D, .kazeiSogakuSpecified = True,
            .hikazeiSogaku = 12000D, .hikazeiSogakuSpecified = True, .souShikyugaku = 292000D, .souShikyugakuSpecified = True,
            .koujyoSokei = 45210D, .koujyoSokeiSpecified = True, .sashihikiShikyugaku = 246790D, .sashihikiShikyugakuSpecified = True,
            .publicKbn = False, .publicKbnSpecified = True}
        payData.payHeader = {header}
        payData.payDetail = {New payDetail With {.employeeCD = "000123", .itemKbn = "2", .locationNo = 1, .locationNoSpecified = True,
                                                 .itemName = "基本給", .itemValue = 250000D, .itemValueSpecified = True}}
        Dim css As CloudServiceService = NewService()

        Dim result As payResultData = css.setPay("user01", "secret", groupID, payData)
        Dim members As employeeList = css.getEmployeeList("user01", "secret", groupID)

        Assert.Equal("00", result.returnCD)
        Dim pay As XElement = XElement.Parse(fixture.StubRequest("GET", "stub/received?groupID=" & groupID)).Element("pay")
        Assert.Equal("2025", CStr(pay.Attribute("nen")))
        Assert.Equal("4", CStr(pay.Attribute("tsuki")))
        Assert.Equal("4月分", CStr(pay.Element("comment")))
        Dim sent As XElement = pay.Element("payHeader")
        Assert.Equal("山田　太郎", CStr(sent.Element("employeeName")))
        Assert.Equal(New Date(2025, 4, 25), CDate(sent.Element("shikyuDate")))
        Assert.Equal(2, CInt(sent.Element("fuyoSuu")))
        Assert.Equal(292000D, CDec(sent.Element("souShikyugaku")))
        Assert.Equal(246790D, CDec(sent.Element("sashihikiShikyugaku")))
        ' publicKbn False is sent only because publicKbnSpecified is True, and it arrives as the
        ' text false.
        Assert.Equal("false", CStr(sent.Element("publicKbn")))
        Dim detail As XElement = pay.Element("payDetail")
        Assert.Equal("基本給", CStr(detail.Element("itemName")))
        Assert.Equal(250000D, CDec(detail.Element("itemValue")))
        Assert.Equal(1, CInt(detail.Element("locationNo")))
        Assert.Equal("00", members.returnCD)
        ' setPay alone is expected to make the employee a member: the list holds exactly that one
        ' employee, with a memberID filled in.
        Dim member As employee = Assert.Single(members.employees)
        Assert.Equal("000123", member.employeeCD)
        Assert.Equal("山田　太郎", member.employeeName)
        Assert.False(String.IsNullOrEmpty(member.memberID))
    End Sub

    <Fact>
    Public Sub SetNenPdfDeliversEachSlipPdfAndSetPublicKbnPublishesTheYear()
        Dim groupID As String = NewCompany()
        ' Any bytes do here; the check below only compares them after the round trip.
        Dim pdf As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 slip of 000007")
        ' The batch as frmNkyGensenOutput builds it.
        Dim batch As New nenPdfData With {.groupID = groupID, .nen = 2025, .nenSpecified = True,
            .publicDate = New Date(2026, 1, 20), .publicDateSpecified = True}
        batch.data = {New nenPdf With {.employeeCD = "000007", .employeeName = "鈴木　花子", .employeeRuby = "すずき　はなこ",
            .gensenGaku = 38400D, .gensenGakuSpecified = True, .nenchoResultKbn = True, .nenchoResultKbnSpecified = True, .pdf = pdf}}
        Dim css As CloudServiceService = NewService()

        ' The batch sent back in the result must carry Nothing in data.
        Dim sendResult As nenPdfData = css.setNenPdf("user01", "secret", batch)
        Dim publishResult As resultData = css.SetPublicKbn("user01", "secret", groupID, 2025, True)

        Assert.Equal("00", sendResult.returnCD)
        Assert.Null(sendResult.data)
        Assert.Equal("00", publishResult.returnCD)
        Dim held As XElement = XElement.Parse(fixture.StubRequest("GET", "stub/received?groupID=" & groupID))
        Dim slip As XElement = held.Element("nenPdf")
        Assert.Equal("2025", CStr(slip.Attribute("nen")))
        Assert.Equal("000007", CStr(slip.Element("employeeCD")))
        Assert.Equal(38400D, CDec(slip.Element("gensenGaku")))
        ' A byte array travels as base64 text in the SOAP body, so it is decoded before being
        ' compared with the bytes sent.
        Assert.Equal(pdf, Convert.FromBase64String(CStr(slip.Element("pdf"))))
        Assert.Equal("2025", CStr(held.Element("public").Attribute("nen")))
    End Sub

End Class

Imports Newtonsoft.Json.Linq

''' <summary>
''' The menu's refresh of the prefecture rate master (start-up task A6) reads the common web API through
''' GetNkyCommonTodofukenApi at the registry value CommonApiUrl; here that is the stand-in, serving
''' stubs/CommonApi/todofuken.json.
''' </summary>
<Collection("Services")>
Public Class CommonApiTests

    Private ReadOnly fixture As ServicesFixture

    Public Sub New(ByVal fixture As ServicesFixture)
        Me.fixture = fixture
    End Sub

    <Fact>
    Public Sub RateRefreshReadsTheVersionAndEveryRowOfTheStandInsData()
        Dim served As JObject = JObject.Parse(File.ReadAllText(Path.Combine(fixture.RepoRoot, "stubs", "CommonApi", "todofuken.json")))
        Dim api As New GetNkyCommonTodofukenApi()

        ' Both calls are made with Nothing as their argument.
        Dim version As NkyVersionResultApiData = api.GetNkyDataVersion(Nothing)
        Dim data As NkyDataResultApiData = api.GetNkyCommonTodofuken(Nothing)

        Assert.Equal("00", version.ReturnCode)
        Assert.Equal(CStr(served("DataVersion")), version.DataVersion)
        Assert.Equal("00", data.ReturnCode)
        Dim rows As JArray = CType(served("NkyCommonTodofuken"), JArray)
        Assert.Equal(rows.Count, data.NkyCommonTodofuken.Count)
        ' The first JSON row named 東京都 is matched against the HokenShubetsu 1 row of the same name
        ' in the result.
        Dim expected As JObject = rows.OfType(Of JObject)().First(Function(r) CStr(r("TodofukenName")) = "東京都")
        Dim tokyo As NkyDataResultApiData.M_NkyCommonTodofuken = data.NkyCommonTodofuken.Single(Function(r) r.HokenShubetsu = 1 AndAlso r.TodofukenName = "東京都")
        Assert.Equal(CStr(expected("JimushoID")), tokyo.JimushoID)
        Assert.Equal(CInt(expected("TodofukenID")), tokyo.TodofukenID)
        Assert.Equal(CStr(expected("StartYmd")), tokyo.StartYmd)
        ' EndYmd is compared with a fixed 99999999, not with the JSON.
        Assert.Equal("99999999", tokyo.EndYmd)
        Assert.Equal(CDec(expected("ZentaiRyoritsu")), tokyo.ZentaiRyoritsu)
        Assert.Equal(CDec(expected("Ryoritsu")), tokyo.Ryoritsu)
        ' Each row's GetFileVersion must equal the DataVersion returned by the separate version
        ' call; RowVersion stays Nothing, and LastUpdateTime must be set.
        Assert.Equal(version.DataVersion, tokyo.GetFileVersion)
        Assert.Null(tokyo.RowVersion)
        Assert.True(tokyo.LastUpdateTime.HasValue)
        ' Exactly one HokenShubetsu 2 row may have an open end date.
        Assert.Single(data.NkyCommonTodofuken, Function(r) r.HokenShubetsu = 2 AndAlso r.EndYmd = "99999999")
    End Sub

End Class

''' <summary>
''' Framework gateways that read the database through their business logic.
''' </summary>
<Collection("Pap05DB_GW")>
Public Class FrameworkGatewayDatabaseTests

    ''' <summary>
    ''' User already exists on a new UserContextData, since UserID is set on it directly.
    ''' </summary>
    Private Shared Function NewUserContext() As UserContextData
        Dim context As New UserContextData
        context.JimushoID = "Jalnorex00"
        context.User.UserID = "user01"
        context.SubSystemID = "Nky"
        Return context
    End Function

    <Fact>
    Public Sub MessageIsReadByIDWithTheNamedValuesFilledIn()
        ' After the message ID, the arguments come in name/value pairs: ShainCode 0001, then
        ' ShainName, then an empty, unused pair. The expected text shows the values filled in.
        Dim info As MessageInfoData = New FwkMessageInfoLogicGW().GetMessageInfo(NewUserContext(), "Nky_Con_NyushamaeShainNotDisplay", _
                                                                                 "ShainCode", "0001", "ShainName", "山田 太郎", "", "")

        Assert.Equal("0001 山田 太郎 は入社前の社員です。表示しますか？", info.MessageContents)
        Assert.Equal(MessageLevel.Question, info.MessageLevel)
    End Sub

    <Fact>
    Public Sub UnknownMessageIDShowsTheID()
        ' For an ID that is not found, the ID itself becomes the message text.
        Dim info As MessageInfoData = New FwkMessageInfoLogicGW().GetMessageInfo(NewUserContext(), "Nky_Err_NoSuchMessage", "", "", "", "", "", "")

        Assert.Equal("Nky_Err_NoSuchMessage", info.MessageContents)
    End Sub

    <Fact>
    Public Sub ExportFolderLiesUnderTheEPAPFolder()
        ' Under the key ExportFolderPath the path must be the Export folder of the same
        ' ApplicationData tree the report tests use for Temp.
        Dim folder As String = New FwkFolderSettingLogicGW().GetFolderPath(NewUserContext(), "ExportFolderPath")

        Assert.Equal(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Export"), folder)
    End Sub

    <Fact>
    Public Sub UserMenuKbnIsKeptPerUser()
        Dim context As UserContextData = NewUserContext()
        ' A new random user has no stored value, so the first read below must give String.Empty
        ' and not Nothing.
        context.User.UserID = "user" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim gateway As New FwkUserInfoLogicGW

        Assert.Equal(String.Empty, gateway.GetNkyUserSetteiMenuKbn(context))
        ' The value is set twice; reading 0 afterwards shows the second write replaces the first.
        gateway.SetNkyUserSetteiMenuKbn(context, "1")
        gateway.SetNkyUserSetteiMenuKbn(context, "0")

        Assert.Equal("0", gateway.GetNkyUserSetteiMenuKbn(context))
    End Sub

End Class

''' <summary>
''' FwkKomonsakiUtilLogicGW: the user context of a client's previous fiscal year.
''' </summary>
<Collection("Pap05DB_GW")>
Public Class KomonsakiGatewayDatabaseTests

    Private Shared Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        ' Each call opens its own connection, and ExecuteNonQuery without a transaction commits
        ' each insert on its own.
        Using con As New SqlClient.SqlConnection(Configuration.ConfigurationManager.ConnectionStrings("Pap05DB").ConnectionString), cmd As New SqlClient.SqlCommand(sql, con)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    <Fact>
    Public Sub PreviousYearContextComesFromZennenNaibuIDAndTheSubsystemPeriod()
        Dim jimushoID As String = "G" & Guid.NewGuid().ToString("N").Substring(0, 9)
        ' NaibuID 10 has ZennenNaibuID NULL, and NaibuID 11 points back to 10; both fiscal periods
        ' start in April.
        Exec("INSERT INTO M_CmmKomonsakiInfo (JimushoID, NaibuID, KomonsakiID, KomonsakiName, ZennenNaibuID, FromJigyoNendo, ToJigyoNendo) VALUES (@p0, 10, 'K0001', N'前年の会社', NULL, '20230401', '20240331')", jimushoID)
        Exec("INSERT INTO M_CmmKomonsakiInfo (JimushoID, NaibuID, KomonsakiID, KomonsakiName, ZennenNaibuID, FromJigyoNendo, ToJigyoNendo) VALUES (@p0, 11, 'K0001', N'今年の会社', 10, '20240401', '20250331')", jimushoID)
        ' The Nky period of NaibuID 10 runs January to December 2023, different from its April
        ' fiscal period, so the asserts can tell the two sources apart.
        Exec("INSERT INTO M_CmmKomonsakiShoriKbn (JimushoID, NaibuID, SubSystemID, SubSystemUseFlg, FromJigyoNendo, ToJigyoNendo) VALUES (@p0, 10, 'Nky', 1, '20230101', '20231231')", jimushoID)
        Dim context As New UserContextData
        context.JimushoID = jimushoID
        context.SubSystemID = "Nky"
        context.Komonsaki.NaibuID = 11

        Dim zennen As UserContextData = New FwkKomonsakiUtilLogicGW().GetZennenUserContext(context, 11, "Nky")

        Assert.Equal(10, zennen.Komonsaki.NaibuID)
        Assert.Equal("前年の会社", zennen.Komonsaki.Name)
        ' FromJigyoNendo takes the Nky period (2023/1/1), while FromBasicJigyoNendo takes the
        ' company's own period (2023/4/1).
        Assert.Equal(New Date(2023, 1, 1), zennen.Komonsaki.FromJigyoNendo)
        Assert.Equal(New Date(2023, 4, 1), zennen.Komonsaki.FromBasicJigyoNendo)
        ' The context passed in keeps NaibuID 11, so a new context is returned rather than the
        ' given one being changed.
        Assert.Equal(11, context.Komonsaki.NaibuID)
        ' From NaibuID 10, whose ZennenNaibuID is NULL, the result must be Nothing.
        Assert.Null(New FwkKomonsakiUtilLogicGW().GetZennenUserContext(context, 10, "Nky"))
    End Sub

End Class

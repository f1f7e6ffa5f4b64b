''' <summary>
''' Framework gateways that read the database through their business logic.
''' </summary>
<Collection("Pap05DB_GW")>
Public Class FrameworkGatewayDatabaseTests

    Private Shared Function NewUserContext() As UserContextData
        Dim context As New UserContextData
        context.JimushoID = "Jalnorex00"
        context.User.UserID = "user01"
        context.SubSystemID = "Nky"
        Return context
    End Function

    <Fact>
    Public Sub MessageIsReadByIDWithTheNamedValuesFilledIn()
        Dim info As MessageInfoData = New FwkMessageInfoLogicGW().GetMessageInfo(NewUserContext(), "Nky_Con_NyushamaeShainNotDisplay", _
                                                                                 "ShainCode", "0001", "ShainName", "山田 太郎", "", "")

        Assert.Equal("0001 山田 太郎 は入社前の社員です。表示しますか？", info.MessageContents)
        Assert.Equal(MessageLevel.Question, info.MessageLevel)
    End Sub

    <Fact>
    Public Sub UnknownMessageIDShowsTheID()
        Dim info As MessageInfoData = New FwkMessageInfoLogicGW().GetMessageInfo(NewUserContext(), "Nky_Err_NoSuchMessage", "", "", "", "", "", "")

        Assert.Equal("Nky_Err_NoSuchMessage", info.MessageContents)
    End Sub

    <Fact>
    Public Sub ExportFolderLiesUnderTheEPAPFolder()
        Dim folder As String = New FwkFolderSettingLogicGW().GetFolderPath(NewUserContext(), "ExportFolderPath")

        Assert.Equal(IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Export"), folder)
    End Sub

    <Fact>
    Public Sub UserMenuKbnIsKeptPerUser()
        Dim context As UserContextData = NewUserContext()
        context.User.UserID = "user" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim gateway As New FwkUserInfoLogicGW

        Assert.Equal(String.Empty, gateway.GetNkyUserSetteiMenuKbn(context))
        gateway.SetNkyUserSetteiMenuKbn(context, "1")
        gateway.SetNkyUserSetteiMenuKbn(context, "0")

        Assert.Equal("0", gateway.GetNkyUserSetteiMenuKbn(context))
    End Sub

End Class

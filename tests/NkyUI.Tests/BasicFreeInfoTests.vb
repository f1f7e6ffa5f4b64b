Imports System.Configuration

''' <summary>
''' J07 会社情報登録・訂正 → フリー項目情報 (frmNkyBasicFreeInfo): the page moves the cursor of its
''' heading sheet (KeyAction NextCell) before it loads the items of the first heading.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class BasicFreeInfoTests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    ''' <summary>Opened and left with F12, the page keeps the items of the first heading.</summary>
    <Fact>
    Public Sub OpenedPageKeepsTheFirstHeadingsItems()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        ' the client's payroll data as the program's start makes it for a new client (which would
        ' otherwise make it over the rows below)
        Dim ctx As UserContextData = NkyStart.CreateUserContext(jimusho, ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID"))
        Assert.True(New Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NkyCreateKomonsakiLogicGW().CreateKomonsaki(ctx))
        NkyUIDatabase.Execute("DELETE FROM M_NkyFreeKoumoku WHERE JimushoID = @p0; DELETE FROM M_NkyFreeMidashi WHERE JimushoID = @p0", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyFreeMidashi (JimushoID, NaibuID, FreeMidashiID, StartYmd, EndYmd, FreeMidashiName) VALUES (@p0, 1, 1, '00000000', '99999999', @p1)", jimusho, "Shikaku")
        NkyUIDatabase.Execute("INSERT INTO M_NkyFreeKoumoku (JimushoID, NaibuID, FreeMidashiID, FreeKoumokuID, StartYmd, EndYmd, FreeKoumokuCode, FreeKoumokuName) VALUES (@p0, 1, 1, 1, '00000000', '99999999', 0, @p1), (@p0, 1, 1, 2, '00000000', '99999999', 0, @p2)", jimusho, "Boki", "Eiken")
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyBasicInfoEntry",
                Sub(screen)
                    DirectCast(screen, TreeInputBase2).TreeControl.Nodes(0).Nodes("frmNkyBasicFreeInfo").Selected = True
                    Application.DoEvents()
                    Page01Tests.PressKey(screen, Keys.F12)
                End Sub, New NkyBasicInfoEntryDataHolder())
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"1/Boki", "2/Eiken"}, NkyUIDatabase.Rows("SELECT FreeKoumokuID, FreeKoumokuName FROM M_NkyFreeKoumoku WHERE JimushoID = @p0 AND FreeMidashiID = 1 ORDER BY FreeKoumokuID", jimusho))
    End Sub

End Class

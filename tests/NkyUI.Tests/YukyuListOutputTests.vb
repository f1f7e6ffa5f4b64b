Imports System.Configuration

''' <summary>
''' 年次有給休暇管理簿 (menu page 01, frmNkyYukyuListOutput), as the menu opens it.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class YukyuListOutputTests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    ''' <summary>
    ''' Opened while another user holds the client's lock, the screen shows the lock message and
    ''' closes without saving its unloaded choice over the stored one.
    ''' </summary>
    <Fact>
    Public Sub LockedScreenKeepsTheStoredChoice()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        Page01Tests.CreateClientData()
        NkyUIDatabase.Execute("UPDATE M_NkyBasicInfo SET YuukyuOutputTaishoKbn = '0' WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO T_FwkExclusion (ExclusionGuid, JimushoID, SubSystemID, DetailesFuncID, NaibuID, UserID, ExclusionLevel) VALUES ('other', @p0, 'Nky', 'NkyF', 1, 'other', 45)", jimusho)
        Try
            Using watch As New Page01Tests.MessageWatch()
                Page01Tests.OnScreen("frmNkyYukyuListOutput", Sub(screen) Application.DoEvents())
                Assert.Single(watch.Texts)
            End Using
        Finally
            NkyUIDatabase.Execute("DELETE FROM T_FwkExclusion WHERE ExclusionGuid = 'other'")
        End Try
        Assert.Equal({"0"}, NkyUIDatabase.Rows("SELECT YuukyuOutputTaishoKbn FROM M_NkyBasicInfo WHERE JimushoID = @p0 AND NaibuID = 1", jimusho))
    End Sub

End Class

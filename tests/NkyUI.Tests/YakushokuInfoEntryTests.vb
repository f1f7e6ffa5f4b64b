Imports System.Configuration

''' <summary>
''' 役職情報登録・訂正 (frmNkyYakushokuInfoEntry, button 34 of menu page 01), opened from the menu as the menu opens it.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class YakushokuInfoEntryTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>
    ''' While another user holds the client's lock the screen tells so and closes: it has loaded
    ''' nothing, so there is nothing to save.
    ''' </summary>
    <Fact>
    Public Sub ClosesWhenAnotherUserHoldsTheLock()
        NkyUIDatabase.Execute("INSERT INTO T_FwkExclusion (ExclusionGuid, JimushoID, SubSystemID, DetailesFuncID, NaibuID, UserID, ExclusionLevel) " &
                              "VALUES ('YakushokuTests', @p0, 'Nky', 'NkyF', 1, 'other', 30)", ConfigurationManager.AppSettings("JimushoID"))
        Try
            Using watch As New Page01Tests.MessageWatch()
                Page01Tests.OnScreen("frmNkyYakushokuInfoEntry", Sub(screen) Assert.True(screen.IsClosed))
                Assert.Single(watch.Texts)
            End Using
        Finally
            NkyUIDatabase.Execute("DELETE FROM T_FwkExclusion WHERE ExclusionGuid = 'YakushokuTests'")
        End Try
    End Sub

End Class

Imports System.Configuration
Imports System.IO

''' <summary>
''' The e-Tax data of the payment slips: the filing subsystem calls the program's
''' IEtaxDataControl with the SubSystemID "NkyNofusho".
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class EtaxDataTests

    <Fact>
    Public Sub EtaxDataMakeWritesTheEntryMonthsSlipAsExcel()
        Dim ctx As UserContextData = NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"), _
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID"))
        Assert.True(New Global.Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NkyCreateKomonsakiLogicGW().CreateKomonsaki(FormController.Instance.Copy2NewUserContext(ctx)))
        ' The client gets slip kind '0' and entry month 2, and its slip rows are replaced by one
        ' salary row for month index 2, so the export has that month's figures to write.
        NkyUIDatabase.Execute("UPDATE M_NkyBasicInfo SET NofushoKbn = '0', NofushoEntryMonth = 2 WHERE JimushoID = @p0 AND NaibuID = @p1", ctx.JimushoID, ctx.Komonsaki.NaibuID)
        NkyUIDatabase.Execute("DELETE FROM M_NkyNofusho WHERE JimushoID = @p0 AND NaibuID = @p1", ctx.JimushoID, ctx.Komonsaki.NaibuID)
        NkyUIDatabase.Execute("INSERT INTO M_NkyNofusho (JimushoID, NaibuID, KyuyoShoyoKbn, MonthIndex, KyuyoShikyu, KyuyoZei, HonZei, Total) VALUES (@p0, @p1, '0', 2, 800000, 25000, 25000, 25000)", ctx.JimushoID, ctx.Komonsaki.NaibuID)
        ' Fixed output path under the user's roaming application data; the test checks only the
        ' file's write time, not its contents.
        Dim file As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "Temp", "Report", "NkyNofushoMaitsukiEditControl.xls")
        ' One second back lets a write in the same second pass even when the stored file time is
        ' rounded down.
        Dim before As Date = Now.AddSeconds(-1)
        ' The subsystem ID changes only after the client is created, so creation runs with the
        ' configured context and just EtaxDataMake sees "NkyNofusho".
        ctx.SubSystemID = "NkyNofusho"

        Call New NkyEtaxDataControl().EtaxDataMake(ctx)

        ' A file left by an earlier run fails this, and a missing file does too, since
        ' GetLastWriteTime then returns a time in 1601 instead of throwing.
        Assert.True(IO.File.GetLastWriteTime(file) >= before)
    End Sub

End Class

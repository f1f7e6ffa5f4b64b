Imports System.Configuration
Imports Jalnorex.Ixvorio.Framework.Report.Engine

''' <summary>
''' 賞与支払届 (menu page 03, frmNkyShoyoTodoke), as the menu opens it.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ShoyoTodokeTests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    ''' <summary>
    ''' With no bonus round entered, the screen opens on 不支給 and lists the non-payment report
    ''' (賞与不支給報告書), not the payment report.
    ''' </summary>
    <Fact>
    Public Sub NoRoundEnteredOpensOnTheNonPaymentReport()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        Page01Tests.CreateClientData()
        NkyUIDatabase.Execute("UPDATE M_NkyShoyoShikyubi SET InputFlg = 0 WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyShoyoTodoke",
                Sub(screen)
                    Dim report As frmFwkPrintShijiBase = DirectCast(screen, frmFwkPrintShijiBase)
                    Assert.True(DirectCast(screen.Controls.Find("optSikyuMu", True)(0), RadioButton).Checked)
                    Assert.Equal("賞与不支給報告書", CStr(report.ReportListSheet(frmFwkPrintShijiBase.ColumnShurui.ReportName, 0).Value))
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
    End Sub

End Class

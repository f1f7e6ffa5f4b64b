''' <summary>
''' 納付書入力・出力 (page 05 → 31), 半期特例用: the page loaded in its form saves a half when the form
''' closes, and its 集計 totals a half.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class NofushoTokureiTests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    ''' <summary>
    ''' 半期特例用 chosen on the screen, the half (Kami or Shimo) with its six months; gives the finder
    ''' of the page's fields (the monthly page holds fields of the same names).
    ''' </summary>
    Private Shared Function WholeHalf(ByVal screen As Control, ByVal half As String) As Func(Of String, Control)
        DirectCast(screen.Controls.Find("optInputMethod1", True)(0), RadioButton).Checked = True
        Dim page As Control = screen.Controls.Find("uclTokurei", True)(0)
        Dim find As Func(Of String, Control) = Function(name) page.Controls.Find(name, True)(0)
        DirectCast(find("optShukeiKkn" & half), RadioButton).Checked = True
        DirectCast(find("cboShukeiKknFrom"), JalnorexComboEditor).SelectedIndex = 1
        DirectCast(find("cboShukeiKknTo"), JalnorexComboEditor).SelectedIndex = 6
        Return find
    End Function

    <Fact>
    Public Sub TokureiPageSavesTheFirstHalf()
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyNofushoInput",
                Sub(screen)
                    Dim find As Func(Of String, Control) = WholeHalf(screen, "Kami")
                    DirectCast(find("txtKyuyoJinin"), JalnorexNumericEditor).DBValue = 3
                    DirectCast(find("txtKyuyoShikyu"), JalnorexNumericEditor).DBValue = 5400000
                    DirectCast(find("txtKyuyoZei"), JalnorexNumericEditor).DBValue = 180000
                    Page01Tests.PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"1/1/1/6"}, NkyUIDatabase.Rows("SELECT NofushoKbn, NofushoEntryKikan, NofushoEntryFromMonth, NofushoEntryToMonth FROM M_NkyBasicInfo WHERE NaibuID = 1"))
        Assert.Equal({"1/3/5400000/180000"}, NkyUIDatabase.Rows("SELECT MonthIndex, KyuyoJinin, KyuyoShikyu, KyuyoZei FROM M_NkyNofusho WHERE NaibuID = 1 AND KyuyoShoyoKbn = '1' AND MonthIndex = 1"))
    End Sub

    ''' <summary>
    ''' 上期 typed, then 下期 (persons 4 and 5), F12; opened again on 下期 and closed: the first half
    ''' keeps its months and figures.
    ''' </summary>
    <Fact>
    Public Sub TokureiPageKeepsTheFirstHalfWhenTheSecondIsTyped()
        NkyUIDatabase.Execute("DELETE FROM M_NkyNofusho WHERE NaibuID = 1")
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyNofushoInput",
                Sub(screen)
                    DirectCast(screen.Controls.Find("optInputMethod1", True)(0), RadioButton).Checked = True
                    Dim page As Control = screen.Controls.Find("uclTokurei", True)(0)
                    For Each half As String In {"Kami", "Shimo"}
                        DirectCast(page.Controls.Find("optShukeiKkn" & half, True)(0), RadioButton).Checked = True
                        DirectCast(page.Controls.Find("cboShukeiKknFrom", True)(0), JalnorexComboEditor).SelectedIndex = 1
                        DirectCast(page.Controls.Find("cboShukeiKknTo", True)(0), JalnorexComboEditor).SelectedIndex = 6
                        DirectCast(page.Controls.Find("txtKyuyoJinin", True)(0), JalnorexNumericEditor).DBValue = half.Length
                    Next
                    Page01Tests.PressKey(screen, Keys.F12)
                End Sub)
            Page01Tests.OnScreen("frmNkyNofushoInput", Sub(screen) Page01Tests.PressKey(screen, Keys.F12))
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"1/1/6/4", "2/7/12/5"}, NkyUIDatabase.Rows("SELECT MonthIndex, COALESCE(KikanFrom, 0), COALESCE(KikanTo, 0), COALESCE(KyuyoJinin, 0) FROM M_NkyNofusho WHERE NaibuID = 1 AND KyuyoShoyoKbn = '1' ORDER BY MonthIndex"))
    End Sub

    ''' <summary>
    ''' 下期 7 ~ 12 with 超過税額 typed, 集計 on the client's pay-date rows (as the program's start
    ''' makes them) and no payslips: the page asks for the pay dates, as the monthly page does, and
    ''' 本税 stays 0.
    ''' </summary>
    <Fact>
    Public Sub TokureiTotalOnThePayDatesAsksForThemWithoutPayslips()
        Assert.True(Page01Tests.CreateClientData())
        Dim honzei As Object = Nothing
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyNofushoInput",
                Sub(screen)
                    Dim find As Func(Of String, Control) = WholeHalf(screen, "Shimo")
                    DirectCast(find("txtChoseiChokaZei"), JalnorexNumericEditor).DBValue = 30000
                    DirectCast(find("btnShukeiKkn"), JalnorexButton).PerformClick()
                    honzei = DirectCast(find("txtHonzei"), JalnorexNumericEditor).DBValue
                End Sub)
            Assert.Equal({"支給日を入力してください。"}, watch.Texts)
        End Using
        Assert.Equal(0D, CDec(honzei))
    End Sub

    ''' <summary>
    ''' A name and a telephone number of the user's own (NofushoNameKbn, NofushoTelKbn on) are loaded
    ''' as such and saved so: opened and closed with nothing typed, the page keeps the flags and values.
    ''' </summary>
    <Fact>
    Public Sub TokureiPageKeepsANameAndATelOfTheUsersOwn()
        Dim openAndClose As Action(Of FormBase) =
            Sub(screen)
                WholeHalf(screen, "Kami")
                Page01Tests.PressKey(screen, Keys.F12)
            End Sub
        Using watch As New Page01Tests.MessageWatch()
            ' the first save makes the client's row
            Page01Tests.OnScreen("frmNkyNofushoInput", openAndClose)
            NkyUIDatabase.Execute("UPDATE M_NkyBasicInfo SET NofushoNameKbn = 1, NofushoName = @p0, NofushoTelKbn = 1, NofushoTel = @p1 WHERE NaibuID = 1", "Custom Name KK", "03-1234-5678")
            Page01Tests.OnScreen("frmNkyNofushoInput", openAndClose)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"True/Custom Name KK/True/03-1234-5678"}, NkyUIDatabase.Rows("SELECT NofushoNameKbn, COALESCE(NofushoName, ''), NofushoTelKbn, COALESCE(NofushoTel, '') FROM M_NkyBasicInfo WHERE NaibuID = 1"))
    End Sub

End Class

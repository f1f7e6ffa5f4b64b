''' <summary>
''' J52 社会保険算定情報登録・訂正 → 社会保険算定入力 (frmShahoRevision), opened by F8 of its screen as
''' the menu opens it, on an employee of the client that database/Start holds.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ShahoRevisionTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    Private Const KanriID As Integer = 9051

    ''' <summary>
    ''' An employee whose unit prices hold one of the two items read (1 and 2) a month is shown and
    ''' computed; the load does not stop on the second row that is not there.
    ''' </summary>
    <Fact>
    Public Sub EmployeeWithOneUnitPriceRowAMonthIsShown()
        NkyUIDatabase.Execute("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName, Birthday, Seibetsu, KounaiinKbn) VALUES ('Jalnorex00', 1, @p0, '00000000', '99999999', '009051', N'Tanka', '1980-01-01', '0', 0)", KanriID)
        NkyUIDatabase.Execute("INSERT INTO M_NkyShainKanyuRireki (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, HihokenshaKbn, HokenShubetsu, ShikakuShutokuKbn) VALUES ('Jalnorex00', 1, @p0, '00000000', '99999999', 1, 1, '1'), ('Jalnorex00', 1, @p0, '00000000', '99999999', 1, 3, '1')", KanriID)
        NkyUIDatabase.Execute("INSERT INTO M_NkyShainHoken (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KenpoCode) VALUES ('Jalnorex00', 1, @p0, '00000000', '99999999', '1')", KanriID)
        NkyUIDatabase.Execute("INSERT INTO M_NkyShainKyuyoTanka (JimushoID, NaibuID, KanriID, Tsuki, Kai, KoumokuID, KoumokuKbn, StartYmd, EndYmd, Tanka) VALUES ('Jalnorex00', 1, @p0, 4, 1, 1, '1', '00000000', '99999999', 1000), ('Jalnorex00', 1, @p0, 5, 1, 1, '1', '00000000', '99999999', 1000), ('Jalnorex00', 1, @p0, 6, 1, 1, '1', '00000000', '99999999', 1000)", KanriID)
        Try
            Using watch As New Page01Tests.MessageWatch()
                Page01Tests.OnScreen("frmShahoInfo",
                    Sub(screen)
                        Page01Tests.PressKey(screen, Keys.F8)
                        Dim revision As Form = Application.OpenForms.Cast(Of Form)().First(Function(f) f.Name = "frmShahoRevision")
                        Dim grid As Sheet = revision.Controls.Find("dgdHokenSantei", True).OfType(Of Sheet)().First()
                        Assert.Equal("009051", grid(1, 2).Text)
                    End Sub)
                Assert.Empty(watch.Texts)
            End Using
        Finally
            For Each table As String In {"M_NkyShainInfo", "M_NkyShainKanyuRireki", "M_NkyShainHoken", "M_NkyShainKyuyoTanka", "M_NkyShainToukyuRireki", "T_NkyShahoSantei"}
                NkyUIDatabase.Execute("DELETE FROM " & table & " WHERE JimushoID = 'Jalnorex00' AND KanriID = @p0", KanriID)
            Next
        End Try
    End Sub

End Class

''' <summary>
''' 税率設定 (frmNkyZeiritsuInfo): the screen makes the page of every node of its tree by class name,
''' 賞与税率表 (frmNkyZeiritsuShoyoRateInfo) among them, and that page shows the screen's bonus rate
''' table.
''' </summary>
Public Class ZeiritsuInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    <Fact>
    Public Sub BonusRatePageShowsTheScreensBonusRateTable()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            ' the rate tables that the screen's Load hands to its pages: one row of the bonus table
            Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
            Dim table As DataTable = data.FindDataset("NkyShoyoGensenKouranData").Tables("M_NkyShoyoGensenKouran")
            Dim row As DataRow = table.NewRow()
            row("JimushoID") = "Jalnorex00"
            row("GyoID") = 1
            row("StartYmd") = "20260101"
            row("EndYmd") = "99999999"
            row("GensenZeiRitsu") = 2.042D
            row("ShahoKojoFuyo0") = "68000"
            table.Rows.Add(row)
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages(3)
            Assert.Equal("frmNkyZeiritsuShoyoRateInfo", page.GetType().Name)
            ' shown as the screen shows a page
            page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
            Dim sheet As JalnorexSheetEx = DirectCast(page.Controls.Find("shtShoyoRate", True)(0), JalnorexSheetEx)
            Assert.Equal(2.042D, CDec(sheet.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 0))))
            Assert.Equal("68000", sheet.Controller.GetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 0)))
        End Using
    End Sub

End Class

''' <summary>
''' 税率設定 on the database that the scripts make: every page opens on the shipped national rows
''' and is left (each page's PageSave reads the first row of its table) without a message.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ZeiritsuInfoDatabaseTests

    <Fact>
    Public Sub EveryPageIsLeftOnTheShippedRows()
        Using watch As New Page01Tests.MessageWatch()
            Page01Tests.OnScreen("frmNkyZeiritsuInfo",
                Sub(screen)
                    Dim tree As Infragistics.Win.UltraWinTree.UltraTreeNode = DirectCast(screen, TreeInputBase2).TreeControl.Nodes(0)
                    For Each key As String In {"frmNkyZeiritsuShotokuKojoInfo", "frmNkyZeiritsuKyuyoRateInfo", "frmNkyZeiritsuShoyoRateInfo",
                                               "frmNkyZeiritsuOtsuKyuyoInfo", "frmNkyZeiritsuOtsuShoyoInfo", "frmNkyZeiritsuShahoInfo",
                                               "frmNkyZeiritsuGetsugakuInfo", "frmNkyZeiritsuKotsuInfo"}
                        tree.Nodes(key).Selected = True
                        Application.DoEvents()
                    Next
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
    End Sub

End Class

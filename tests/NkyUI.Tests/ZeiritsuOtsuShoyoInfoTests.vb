''' <summary>
''' 税率設定 → 賞与乙欄 (frmNkyZeiritsuOtsuShoyoInfo): leaving the page rebuilds the screen's table
''' from the sheet.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ZeiritsuOtsuShoyoInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>An amount that fails to convert keeps the user on the page and the table whole.</summary>
    <Fact>
    Public Sub FailedSaveKeepsThePageAndTheTable()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            DirectCast(form, FormBase).UserContext = New UserContextData() With {.JimushoID = "Jalnorex00"}
            Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
            Dim table As DataTable = data.FindDataset("NkyShoyoGensenOtsuranData").Tables("M_NkyShoyoGensenOtsuran")
            table.Rows.Add("Jalnorex00", 1, "20200101", "99999999", 0, 10.21D)
            table.Rows.Add("Jalnorex00", 2, "20200101", "99999999", 222000, 20.42D)
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages.Cast(Of Form)().First(Function(p) p.GetType().Name = "frmNkyZeiritsuOtsuShoyoInfo")
            Using watch As New Page01Tests.MessageWatch()
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                ' 222000 typed with a zero too many
                Dim sheet As JalnorexSheetEx = DirectCast(page.Controls.Find("shtOtsuShoyoInfo", True)(0), JalnorexSheetEx)
                sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 1), 2220000000L)
                Assert.True(CBool(page.GetType().GetMethod("PageBeforeSelect", flags).Invoke(page, Nothing)))
            End Using

            Assert.Equal({"1/0/10.21", "2/222000/20.42"},
                table.Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0}/{1}/{2}", r("GyoID"), r("ShahoKojo"), r("GensenZeiRitsu"))).ToArray())
        End Using
    End Sub

    ''' <summary>With no rows of the table yet, a row typed on the sheet is kept, dated from the start
    ''' of the business year.</summary>
    <Fact>
    Public Sub TypedRowIsKeptWhenTheTableHadNone()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        ZeiritsuEmptyTableTests.LeaveTypedPage(data, "frmNkyZeiritsuOtsuShoyoInfo", "shtOtsuShoyoInfo", 0, 0, 222000, 1, 0, 20.42D)
        Assert.Equal({"1/20260101/222000/20.42"}, ZeiritsuEmptyTableTests.Rows(data, "NkyShoyoGensenOtsuranData",
            "M_NkyShoyoGensenOtsuran", "ShahoKojo", "GensenZeiRitsu"))
    End Sub

End Class

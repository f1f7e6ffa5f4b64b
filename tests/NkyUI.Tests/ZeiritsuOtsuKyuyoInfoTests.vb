''' <summary>
''' 税率設定 → 給与乙欄 (frmNkyZeiritsuOtsuKyuyoInfo): leaving the page puts the thresholds, the
''' deduction and the sheet's table back into the screen's tables.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ZeiritsuOtsuKyuyoInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>
    ''' With no rows of the table yet, a row typed on the sheet is kept, and the deduction keeps
    ''' its own start date.
    ''' </summary>
    <Fact>
    Public Sub TypedRowIsKeptWhenTheTableHadNone()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            DirectCast(form, FormBase).UserContext = New UserContextData() With {.JimushoID = "Jalnorex00"}
            Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
            Dim otsuran As DataTable = data.FindDataset("NkyKyuyoGensenOtsuranData").Tables("M_NkyKyuyoGensenOtsuran")
            ' Rows.Add fills the columns in the table's own column order, so these values depend
            ' on how the typed data set orders M_NkyKyuyoGensenOtsuran.
            otsuran.Rows.Add("Jalnorex00", 3, "20260101", "99999999", 1710000, 45.945D, 655400)
            Dim kojo As DataTable = data.FindDataset("NkyKyuyoGensenOtsuranKojoData").Tables("M_NkyKyuyoGensenOtsuranKojo")
            ' The deduction row is given 20260101 so that the last assertion can tell whether
            ' leaving the page changed its StartYmd.
            kojo.Rows.Add("Jalnorex00", 1, "20260101", "99999999", 1610)
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages.Cast(Of Form)().First(Function(p) p.GetType().Name = "frmNkyZeiritsuOtsuKyuyoInfo")
            Using watch As New Page01Tests.MessageWatch()
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                Dim sheet As JalnorexSheetEx = DirectCast(page.Controls.Find("shtOtsuKyuyoInfo", True)(0), JalnorexSheetEx)
                ' Columns 0, 1 and 2 of sheet row 0 end up in ShahoKojoKagen, ShahoKojoJyogen and
                ' Gensen, as the assertion below shows with 105000/107000/3800.
                sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 0), 105000)
                sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(1, 0), 107000)
                sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(2, 0), 3800)
                ' False means the page lets the user leave it, here with no message shown.
                Assert.False(CBool(page.GetType().GetMethod("PageBeforeSelect", flags).Invoke(page, Nothing)))
                Assert.Empty(watch.Texts)
            End Using

            ' M_NkyKyuyoGensenOtsuranBetsu had no rows, so its one row is the typed one with GyoID
            ' 1; its 20260101 matches the StartYmd given to the rows above, while this user
            ' context sets no business-year start.
            Assert.Equal({"1/20260101/105000/107000/3800"},
                data.FindDataset("NkyKyuyoGensenOtsuranBetsuData").Tables("M_NkyKyuyoGensenOtsuranBetsu").Rows.Cast(Of DataRow)().Select(
                    Function(r) String.Format("{0}/{1}/{2}/{3}/{4}", r("GyoID"), r("StartYmd"), r("ShahoKojoKagen"), r("ShahoKojoJyogen"), r("Gensen"))).ToArray())
            Assert.Equal("20260101", kojo.Rows(0)("StartYmd"))
        End Using
    End Sub

    ''' <summary>With no thresholds yet either, the typed row is kept, dated from the start of the
    ''' business year.</summary>
    <Fact>
    Public Sub TypedRowIsKeptWhenNoTableHadRows()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        ' The helper sets the business-year start to 2026-01-01, which the row's StartYmd 20260101
        ' reflects, types the three cells of row 0, leaves the page and shows it again, all
        ' without a message.
        ZeiritsuEmptyTableTests.LeaveTypedPage(data, "frmNkyZeiritsuOtsuKyuyoInfo", "shtOtsuKyuyoInfo", 0, 0, 105000, 1, 0, 107000, 2, 0, 3800)
        Assert.Equal({"1/20260101/105000/107000/3800"}, ZeiritsuEmptyTableTests.Rows(data, "NkyKyuyoGensenOtsuranBetsuData",
            "M_NkyKyuyoGensenOtsuranBetsu", "ShahoKojoKagen", "ShahoKojoJyogen", "Gensen"))
    End Sub

End Class

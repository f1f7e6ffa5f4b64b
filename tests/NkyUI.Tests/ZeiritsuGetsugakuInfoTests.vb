''' <summary>
''' 税率設定 → 標準報酬月額表 (frmNkyZeiritsuGetsugakuInfo): the page ends the sheet's edit
''' (KeyAction 16) before it fills the sheet with the grades of the screen's table. With the
''' database's tests, as the screen's user context (read on saving) reaches the database.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ZeiritsuGetsugakuInfoTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>Shown and left, the page puts every grade back into the table, grade 1 too.</summary>
    <Fact>
    Public Sub LeftPageKeepsEveryGrade()
        ' CreateForm is given only the class name, so the UI assembly is loaded before the form is
        ' made.
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        ' Each member reached with these flags (the field data, SetNode, PageAfterSelect,
        ' PageBeforeSelect) has to be a non-public instance member, or the lookup returns Nothing
        ' and the call after it throws.
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            DirectCast(form, FormBase).UserContext = New UserContextData() With {.JimushoID = "Jalnorex00"}
            Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
            Dim table As DataTable = data.FindDataset("NkyHyojunHoushuKenpoData").Tables("M_NkyHyojunHoushuKenpo")
            ' Each array is KenpoToukyu, HyojunHoushu, HoushuKagen, HoushuJyogen in that order;
            ' grade 2's lower limit 63000 equals grade 1's upper limit, so the two grades meet
            ' with no gap.
            For Each grade As Integer() In {New Integer() {1, 58000, 0, 63000}, New Integer() {2, 68000, 63000, 73000}}
                Dim row As DataRow = table.NewRow()
                row("JimushoID") = "Jalnorex00"
                row("StartYmd") = "00000000"
                row("EndYmd") = "99999999"
                row("KenpoToukyu") = grade(0)
                row("HyojunHoushu") = grade(1)
                row("HoushuKagen") = grade(2)
                row("HoushuJyogen") = grade(3)
                table.Rows.Add(row)
            Next
            ' The rows reach the screen only through its private field data, which is set before
            ' SetNode and CreateInstance so the pages are made on these tables.
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages.Cast(Of Form)().First(Function(p) p.GetType().Name = "frmNkyZeiritsuGetsugakuInfo")
            Using watch As New Page01Tests.MessageWatch()
                ' Calling PageAfterSelect stands in for the screen selecting the page, which loads
                ' both grades into the sheet.
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                ' False lets the user leave the page; the bonus otsuran test gets True when its
                ' save fails and the user is kept on the page.
                Assert.False(CBool(page.GetType().GetMethod("PageBeforeSelect", flags).Invoke(page, Nothing)))
                Assert.Empty(watch.Texts)
            End Using

            ' Both rows must come back in order and unchanged, grade 1 included.
            Assert.Equal({"1/58000/0/63000", "2/68000/63000/73000"},
                table.Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0}/{1}/{2}/{3}", r("KenpoToukyu"), r("HyojunHoushu"), r("HoushuKagen"), r("HoushuJyogen"))).ToArray())
        End Using
    End Sub

    ''' <summary>A row emptied between two grades: the next grade starts at the upper limit of the grade before it.</summary>
    <Fact>
    Public Sub EmptiedRowLeavesNoGapInTheGrades()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            DirectCast(form, FormBase).UserContext = New UserContextData() With {.JimushoID = "Jalnorex00"}
            Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
            Dim table As DataTable = data.FindDataset("NkyHyojunHoushuKenpoData").Tables("M_NkyHyojunHoushuKenpo")
            ' The table starts empty here, so every row it holds afterwards is built from the
            ' sheet.
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages.Cast(Of Form)().First(Function(p) p.GetType().Name = "frmNkyZeiritsuGetsugakuInfo")
            Using watch As New Page01Tests.MessageWatch()
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                ' grades typed in rows 0 and 2, row 1 left empty
                Dim sheet As JalnorexSheetEx = DirectCast(page.Controls.Find("shtGetsugakuInfo", True)(0), JalnorexSheetEx)
                ' Each triple is column, row, value: column 0 takes HyojunHoushu and column 1
                ' HoushuJyogen. Traced to the result, row 0 becomes grade 1 with lower limit 0,
                ' and row 2 becomes grade 2 with lower limit 63000, row 0's upper limit, so the
                ' empty row 1 adds no grade and leaves no gap.
                For Each cell As Integer() In {New Integer() {0, 0, 58000}, New Integer() {1, 0, 63000}, New Integer() {0, 2, 68000}, New Integer() {1, 2, 73000}}
                    sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(cell(0), cell(1)), cell(2))
                Next
                Assert.False(CBool(page.GetType().GetMethod("PageBeforeSelect", flags).Invoke(page, Nothing)))
                Assert.Empty(watch.Texts)
            End Using

            Assert.Equal({"1/58000/0/63000", "2/68000/63000/73000"},
                table.Rows.Cast(Of DataRow)().Select(Function(r) String.Format("{0}/{1}/{2}/{3}", r("KenpoToukyu"), r("HyojunHoushu"), r("HoushuKagen"), r("HoushuJyogen"))).ToArray())
        End Using
    End Sub

End Class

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

''' <summary>
''' 税率設定's pages on a table with no rows yet (a state each page's InitData handles): the rows
''' typed on the sheet are kept on leaving the page, dated from the start of the business year.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class ZeiritsuEmptyTableTests

    Public Sub New()
        NkySetup.Run()
    End Sub

    ''' <summary>
    ''' Shows the page of the screen on the tables of data, types the cells (column, row, value)
    ''' into its sheet and leaves it, which must let the user go without a message; the page is
    ''' shown again on what it kept.
    ''' </summary>
    Friend Shared Sub LeaveTypedPage(ByVal data As Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData, ByVal pageName As String,
                                     ByVal sheetName As String, ByVal ParamArray cells As Object())
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic
        Using form As frmNkyZeiritsuInfo = DirectCast(FormController.Instance.CreateForm("frmNkyZeiritsuInfo"), frmNkyZeiritsuInfo)
            Dim context As New UserContextData() With {.JimushoID = "Jalnorex00"}
            context.Komonsaki.FromJigyoNendo = New Date(2026, 1, 1)
            DirectCast(form, FormBase).UserContext = context
            GetType(frmNkyZeiritsuInfo).GetField("data", flags).SetValue(form, data)
            GetType(frmNkyZeiritsuInfo).GetMethod("SetNode", flags).Invoke(form, Nothing)
            form.CreateInstance()

            Dim page As Form = form.Pages.Cast(Of Form)().First(Function(p) p.GetType().Name = pageName)
            Using watch As New Page01Tests.MessageWatch()
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                Dim sheet As JalnorexSheetEx = DirectCast(page.Controls.Find(sheetName, True)(0), JalnorexSheetEx)
                For i As Integer = 0 To cells.Length - 1 Step 3
                    sheet.Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(CInt(cells(i)), CInt(cells(i + 1))), cells(i + 2))
                Next
                Assert.False(CBool(page.GetType().GetMethod("PageBeforeSelect", flags).Invoke(page, Nothing)))
                page.GetType().GetMethod("PageAfterSelect", flags).Invoke(page, Nothing)
                Assert.Empty(watch.Texts)
            End Using
        End Using
    End Sub

    ''' <summary>The rows of the table as GyoID/StartYmd/ then the columns named.</summary>
    Friend Shared Function Rows(ByVal data As Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData, ByVal dataSetName As String,
                                ByVal tableName As String, ByVal ParamArray columns As String()) As String()
        Return data.FindDataset(dataSetName).Tables(tableName).Rows.Cast(Of DataRow)().Select(
            Function(r) String.Join("/", {r("GyoID"), r("StartYmd")}.Concat(columns.Select(Function(c) r(c))))).ToArray()
    End Function

    ''' <summary>交通費･控除: a basic deduction typed on its empty sheet.</summary>
    <Fact>
    Public Sub KotsuKeepsTypedBasicDeduction()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        LeaveTypedPage(data, "frmNkyZeiritsuKotsuInfo", "shtKisoKojo", 0, 0, 2120834, 2, 0, 40000)
        Assert.Equal({"1/20260101/2120834/40000"}, Rows(data, "NkyKyuyoGensenTokureiKisoData", "M_NkyKyuyoGensenTokureiKiso", "ShahoKojo", "Kojo"))
    End Sub

    ''' <summary>給与所得控除: a row typed on its empty sheet.</summary>
    <Fact>
    Public Sub ShotokuKojoKeepsTypedRow()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        LeaveTypedPage(data, "frmNkyZeiritsuShotokuKojoInfo", "shtKyuyoSyutokuKojo", 0, 0, 1625000, 3, 0, 40, 6, 0, -100000)
        Assert.Equal({"1/20260101/1625000/40/-100000"}, Rows(data, "NkyKyuyoGensenTokurei1Data", "M_NkyKyuyoGensenTokurei1", "ShahoKojo", "Ritsu", "Kasan"))
    End Sub

    ''' <summary>給与税率表: a row typed on its empty sheet.</summary>
    <Fact>
    Public Sub KyuyoRateKeepsTypedRow()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        LeaveTypedPage(data, "frmNkyZeiritsuKyuyoRateInfo", "shtKyuyoRate", 0, 0, 1950000, 2, 0, 5, 4, 0, 0)
        Assert.Equal({"1/20260101/1950000/5/0"}, Rows(data, "NkyKyuyoGensenTokurei3Data", "M_NkyKyuyoGensenTokurei3", "KazeiKyuyoShotoku", "Ritsu", "Kojo"))
    End Sub

    ''' <summary>賞与税率表: a row typed on its empty sheet.</summary>
    <Fact>
    Public Sub ShoyoRateKeepsTypedRow()
        Dim data As New Jalnorex.Ixvorio.Nky.Data.NkyZeiritsuInfoResultData()
        LeaveTypedPage(data, "frmNkyZeiritsuShoyoRateInfo", "shtShoyoRate", 0, 0, 2.042D, 1, 0, "68000")
        Assert.Equal({"1/20260101/2.042/68000"}, Rows(data, "NkyShoyoGensenKouranData", "M_NkyShoyoGensenKouran", "GensenZeiRitsu", "ShahoKojoFuyo0"))
    End Sub

End Class

Imports System.Configuration
Imports System.Reflection
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Jobs of menu page 01 (事前登録処理), as their screens run them (and J68 of page 06).
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class Page01Tests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object)
        Try
            target.GetType().GetMethod(name, Members).Invoke(target, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' Closes each message the program shows while it is active and keeps its text; closes the
    ''' dialogs of the names given too once they are loaded, no progress window showing (as the user would with F12).
    ''' </summary>
    Friend NotInheritable Class MessageWatch
        Implements IDisposable
        Private ReadOnly m_timer As New Timer() With {.Interval = 100}
        Public ReadOnly Texts As New List(Of String)
        Public ReadOnly Closed As New List(Of String)
        Public Sub New(ByVal ParamArray dialogs() As String)
            AddHandler m_timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If Not f.Visible Then Continue For
                        If TypeOf f Is frmFwkMessageInfo Then
                            Texts.Add(DirectCast(f, frmFwkMessageInfo).MessageText)
                            f.DialogResult = DialogResult.OK
                        ElseIf dialogs.Contains(f.Name) AndAlso f.Modal AndAlso Not Closed.Contains(f.Name) AndAlso
                               Not Application.OpenForms.OfType(Of JalnorexProgressDialog)().Any(Function(p) p.Visible) Then
                            ' once it has loaded (no progress shown), closed after the tick, so that
                            ' messages of its closing are watched too
                            Closed.Add(f.Name)
                            Dim dialog As Form = f
                            f.BeginInvoke(New MethodInvoker(Sub() dialog.DialogResult = DialogResult.Cancel))
                        End If
                    Next
                End Sub
            m_timer.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            m_timer.Dispose()
        End Sub
    End Class

    ''' <summary>Presses a function key on the screen's key bar.</summary>
    Friend Shared Sub PressKey(ByVal form As Control, ByVal key As Keys)
        Dim bar As JalnorexFunctionControl = form.Controls.Find("uclBaseFunction", True).OfType(Of JalnorexFunctionControl)().First()
        bar.PerformKey(key)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the screen from the menu of the client that database/Start holds, hands it on, and
    ''' closes the menu with its screens afterwards (a watch of the caller answers any message meanwhile).
    ''' </summary>
    Friend Shared Sub OnScreen(ByVal formName As String, ByVal use As Action(Of FormBase), Optional ByVal holder As DataHolder = Nothing)
        Dim menu As MenuBase = NkyStart.OpenMenu(NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"),
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID")))
        Try
            Dim screen As FormBase = FormController.Instance.Open(formName, menu, holder)
            Application.DoEvents()
            use(screen)
        Finally
            ' Closed as the user closes it, so that its lock goes for the next test of the collection.
            FormController.Instance.Close(menu)
            menu.Dispose()
        End Try
    End Sub

    Private Shared Sub SelectPage(ByVal entry As TreeInputBase2, ByVal key As String)
        entry.TreeControl.Nodes(0).Nodes(key).Selected = True
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正: the basic info page opens on a new client's paydays, whose dates are
    ''' not yet set (the month 1 payday is read as a date only where it is one).
    ''' </summary>
    <Fact>
    Public Sub BasicInfoPageOpensOnPaydaysWithoutDates()
        Using entry As FormBase = FormController.Instance.CreateForm("frmNkyBasicInfoEntry")
            Dim data As New NkyBasicInfoResultData()
            data.NkyBasicInfoData.EnforceConstraints = False
            Dim basic As DataTable = data.NkyBasicInfoData.Tables("M_NkyBasicInfo")
            basic.Rows.Add(basic.NewRow())
            data.NkyKyuyoShikyubiData.EnforceConstraints = False
            Dim paydays As DataTable = data.NkyKyuyoShikyubiData.Tables("M_NkyKyuyoShikyubi")
            Dim payday As DataRow = paydays.NewRow()
            payday("ShikyuKbnID") = 0 : payday("Tsuki") = 1 : payday("Kai") = 1
            paydays.Rows.Add(payday)
            entry.GetType().GetField("data", Members).SetValue(entry, data)
            Dim page As New frmNkyBasicInfo() With {.TopLevel = False}
            entry.Controls.Add(page)

            Invoke(page, "SetoptJyuminChoshuKbnEnabled")

            Assert.True(IsDBNull(payday("Shikyubi")))
        End Using
    End Sub

    ''' <summary>The table of the set with one period of the company (JigyoshoID 0) over the year.</summary>
    Private Shared Function OnePeriod(ByVal ds As DataSet, ByVal table As String) As DataTable
        ds.EnforceConstraints = False
        Dim rows As DataTable = ds.Tables(table)
        Dim row As DataRow = rows.NewRow()
        row("JigyoshoID") = 0 : row("StartYmd") = "00000000" : row("EndYmd") = "99999999"
        rows.Rows.Add(row)
        Return rows
    End Function

    ''' <summary>
    ''' J07 会社情報登録・訂正 → 保険情報 → 履歴参照: adding a period splits the insurance row and the
    ''' rate rows of the period before it alike (the rates are found by the key columns the history
    ''' sheet keeps hidden).
    ''' </summary>
    <Fact>
    Public Sub InsuranceHistoryAddSplitsInsuranceAndRates()
        Dim hoken As New NkyHokenData()
        Dim ryoritsu As New NkyRyoritsuData()
        Dim hokenRows As DataTable = OnePeriod(hoken, "M_NkyHoken")
        Dim rateRows As DataTable = OnePeriod(ryoritsu, "M_NkyRyoritsu")
        Using watch As New MessageWatch()
            OnScreen("frmNkyBasicInfoEntry",
                Sub(screen)
                    Dim holder As New NkyHokenRirekiDataHolder() With {.ParentForm = screen, .TekiyoDay = "00000000", .HokenInfo = hoken, .RyoritsuInfo = ryoritsu}
                    Dim history As FormBase = FormController.Instance.Open("frmNkyHokenRireki", screen, holder)
                    Application.DoEvents()
                    CallByName(history.Controls.Find("txtTekiyoKaishibi", True)(0), "DBValue", CallType.Let, New Date(2026, 4, 1))
                    DirectCast(history.Controls.Find("btnAdd", True)(0), IButtonControl).PerformClick()
                End Sub)
        End Using
        Assert.Equal({"00000000-20260331", "20260401-99999999"}, hokenRows.Select("", "StartYmd").Select(Function(x) x("StartYmd") & "-" & x("EndYmd")).ToArray())
        Assert.Equal({"00000000-20260331", "20260401-99999999"}, rateRows.Select("", "StartYmd").Select(Function(x) x("StartYmd") & "-" & x("EndYmd")).ToArray())
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正 → 保険情報 → 履歴参照: pressing a period's 参照 button closes the
    ''' history and hands that period over (the button raises the notify event the screen compares).
    ''' </summary>
    <Fact>
    Public Sub InsuranceHistoryReferenceButtonHandsOverThePeriod()
        Dim hoken As New NkyHokenData()
        OnePeriod(hoken, "M_NkyHoken").Rows(0)("StartYmd") = "20260101"
        Dim holder As New NkyHokenRirekiDataHolder() With {.TekiyoDay = "00000000", .HokenInfo = hoken, .RyoritsuInfo = New NkyRyoritsuData()}
        Using watch As New MessageWatch()
            OnScreen("frmNkyBasicInfoEntry",
                Sub(screen)
                    holder.ParentForm = screen
                    Dim history As FormBase = FormController.Instance.Open("frmNkyHokenRireki", screen, holder)
                    Application.DoEvents()
                    Dim sheet As Sheet = history.Controls.Find("shtRireki", True).OfType(Of Sheet)().First()
                    sheet.Focus()
                    sheet.ActivePosition = New Position(3, 0)
                    sheet.EditState = True
                    Application.DoEvents()
                    Assert.False(history.Visible)
                End Sub)
        End Using
        Assert.Equal("20260101", holder.TekiyoDay)
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正 → カレンダー情報: the working days typed for January to March and the
    ''' daily hours are kept when the screen closes with F12 (each month in its own row, the
    ''' hours calculated from the days).
    ''' </summary>
    <Fact>
    Public Sub CalendarKeepsTheTypedWorkingDays()
        Using watch As New MessageWatch()
            OnSheet("frmNkyBasicInfoEntry", "frmNkyBasicCalendarInfo", "shtCalender",
                Sub(screen, sheet)
                    Dim page As Control = DirectCast(screen, TreeInputBase2).CurrentPage
                    CallByName(Ctl(Of Control)(page, "txtShoteiRoudouTime"), "DBValue", CallType.Let, 8D)
                    sheet.Focus()
                    For row As Integer = 0 To 2
                        TypeInto(sheet, 1, row, (20 + row).ToString())
                    Next
                    PressKey(screen, Keys.F12)
                End Sub, New NkyBasicInfoEntryDataHolder())
        End Using
        Assert.Equal({"1/20/160", "2/21/168", "3/22/176"}, NkyUIDatabase.Rows("SELECT Tsuki, ShoteiRoudouNissu, CAST(ShoteiRoudouJikan AS int) FROM M_NkyCalender WHERE NaibuID = 1 AND Tsuki <= 3 ORDER BY Tsuki"))
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正: カレンダー情報 shown a second time (after 有休情報) lists each pay
    ''' category (支給区分) once, without a message.
    ''' </summary>
    <Fact>
    Public Sub CalendarShownAgainListsEachPayCategoryOnce()
        Using watch As New MessageWatch()
            OnScreen("frmNkyBasicInfoEntry",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyBasicCalendarInfo")
                    Dim categories As Func(Of String()) = Function() Ctl(Of JalnorexComboEditor)(entry.CurrentPage, "cboShikyuKbn").Items.Cast(Of GrapeCity.Win.Input.ComboItem)().Select(Function(i) CStr(i.Content)).ToArray()
                    Dim first As String() = categories()
                    SelectPage(entry, "frmNkyBasicYukyuInfo")
                    SelectPage(entry, "frmNkyBasicCalendarInfo")

                    Assert.NotEmpty(first)
                    Assert.Equal(first, categories())
                    Assert.Empty(watch.Texts)
                End Sub, New NkyBasicInfoEntryDataHolder())
        End Using
    End Sub

    ''' <summary>
    ''' J11 給与項目情報登録・訂正 → 控除項目情報: the page lists all thirty deduction items of the
    ''' client (its sheet's layout has a row for each; the bare grid showed ten).
    ''' </summary>
    <Fact>
    Public Sub KojoItemPageListsAllDeductionItems()
        Using watch As New MessageWatch()
            OnSheet("frmNkyKyuyoInfoEntry", "frmNkyKyuyoKojoInfo", "shtKojo",
                Sub(screen, sheet) Assert.Equal("控除22", sheet.RowHeaders(29).Caption))
        End Using
    End Sub

    ''' <summary>
    ''' J11 給与項目情報登録・訂正 → 控除項目情報, with a reserved item that has no name (年金基金):
    ''' F12 saves each row of the sheet onto its own item, so the reserved items after it keep theirs.
    ''' </summary>
    <Fact>
    Public Sub KojoItemsAreSavedOntoTheirOwnRows()
        Try
            Using watch As New MessageWatch()
                OnScreen("frmNkyKyuyoInfoEntry",
                    Sub(screen)
                        Dim data As NkyKyuyoInfoEntryResultData = DirectCast(screen.GetType().GetProperty("NkyKyuyoInfoEntryData", Members).GetValue(screen), NkyKyuyoInfoEntryResultData)
                        data.NkyKyuyoKojoData.Tables("M_NkyKyuyoKojo").Select("KoumokuKbn = '4' AND KoumokuID = 4")(0)("KoumokuName") = DBNull.Value
                        SelectPage(DirectCast(screen, TreeInputBase2), "frmNkyKyuyoKojoInfo")
                        PressKey(screen, Keys.F12)
                    End Sub)
            End Using
            Assert.Equal({"5/社保調整", "6/雇用保険", "7/所得税", "8/住民税"}, NkyUIDatabase.Rows("SELECT KoumokuID, KoumokuName FROM M_NkyKyuyoKojo WHERE NaibuID = 1 AND KoumokuID BETWEEN 5 AND 8 ORDER BY KoumokuID"))
        Finally
            ' the item as the client has it, for the other tests of the page
            NkyUIDatabase.Execute("UPDATE M_NkyKyuyoKojo SET KoumokuName = N'年金基金', KoumokuUseFlg = 1, KoumokuZokuseiCode = '004' WHERE JimushoID = @p0 AND NaibuID = 1 AND KoumokuID = 4", ConfigurationManager.AppSettings("JimushoID"))
        End Try
    End Sub

    ''' <summary>Opens the screen from the menu (as OnScreen) on its page and hands on the page's sheet.</summary>
    Private Shared Sub OnSheet(ByVal formName As String, ByVal page As String, ByVal sheetName As String, ByVal use As Action(Of FormBase, Sheet), Optional ByVal holder As DataHolder = Nothing)
        OnScreen(formName,
            Sub(screen)
                Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                SelectPage(entry, page)
                use(screen, Ctl(Of Sheet)(entry.CurrentPage, sheetName))
            End Sub, holder)
    End Sub

    ''' <summary>
    ''' J11 給与項目情報登録・訂正 → 一覧レイアウト情報, on a client with no list layout: a user
    ''' chooses a kind and an item in each row (the link cell opens once the item is chosen) and
    ''' closes with F12; the items are saved by their IDs (the item cell keeps the item's index).
    ''' </summary>
    <Fact>
    Public Sub ListLayoutSavesTheChosenItems()
        NkyUIDatabase.Execute("DELETE FROM M_NkyKyuyoListLayout WHERE JimushoID = @p0 AND NaibuID = 1", ConfigurationManager.AppSettings("JimushoID"))
        Using watch As New MessageWatch()
            OnSheet("frmNkyKyuyoInfoEntry", "frmNkyKyuyoListLayoutInfo", "shtLayout",
                Sub(screen, sheet)
                    sheet.Focus()
                    Dim items As String(,) = {{"支給", "支給 基本給"}, {"支給", "その他支給計"}, {"控除", "その他控除計"}}
                    For row As Integer = 0 To 2
                        ChooseIn(sheet, 0, row, items(row, 0))
                        ChooseIn(sheet, 1, row, items(row, 1))
                        Assert.True(sheet(2, row).Enabled)
                    Next
                    PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"3/1", "3/96", "4/98"}, NkyUIDatabase.Rows("SELECT KoumokuKbn, KoumokuID FROM M_NkyKyuyoListLayout WHERE NaibuID = 1 ORDER BY ListLayoutID"))
    End Sub

    ''' <summary>
    ''' J11 賞与項目情報登録・訂正: the layout page, once its item lists are loaded, is left for
    ''' another page without a message (emptying its lists on leaving starts no reload).
    ''' </summary>
    <Fact>
    Public Sub ShoyoLayoutPageIsLeftForAnotherPage()
        Using watch As New MessageWatch()
            OnScreen("frmNkyShoyoInfoEntry",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyShoyoLayoutInfo")
                    Assert.Equal("frmNkyShoyoLayoutInfo", entry.CurrentPage.Name)

                    SelectPage(entry, "frmNkyShoyoShikyuInfo")

                    Assert.Equal("frmNkyShoyoShikyuInfo", entry.CurrentPage.Name)
                    Assert.Empty(watch.Texts)
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' J11 賞与項目情報登録・訂正 → 調整項目: a fixed item whose name is cleared stays a fixed item,
    ''' and the one after it is saved too.
    ''' </summary>
    <Fact>
    Public Sub ShoyoChoseiBlankFixedItemStaysFixed()
        Using watch As New MessageWatch(), page As New frmNkyShoyoChoseiInfo()
            Dim data As New NkyShoyoSonotaData() With {.EnforceConstraints = False}
            Dim items As DataTable = data.Tables("M_NkyShoyoSonota")
            For id As Integer = 1 To 2
                Dim row As DataRow = items.NewRow()
                row("KoumokuKbn") = "5" : row("KoumokuID") = id : row("KoumokuZokuseiCode") = "0" & id
                items.Rows.Add(row)
            Next
            page.GetType().GetField("nkyShoyoSonotaData", Members).SetValue(page, data)
            page.GetType().GetField("nkyShoyoLayoutData", Members).SetValue(page, New NkyShoyoLayoutData())
            Ctl(Of JalnorexSheetEx)(page, "shtOther").Controller.SetDBValue(New GrapeCity.Win.ElTabelle.Position(0, 1), "賞与調整")

            Invoke(page, "PageSave")

            Assert.Equal(2, items.Select("KoumokuZokuseiCode IS NOT NULL").Length)
            Assert.Equal("賞与調整", items.Rows(1)("KoumokuName"))
            Assert.Empty(watch.Texts)
        End Using
    End Sub

    ''' <summary>A control of a page (the designer's Friend WithEvents members are properties).</summary>
    Private Shared Function Ctl(Of T)(ByVal page As Control, ByVal name As String) As T
        Return DirectCast(page.GetType().GetProperty(name, Members).GetValue(page, Nothing), T)
    End Function

    ''' <summary>
    ''' J16 社員情報登録・訂正: a new employee is entered on the basic page (code, then name) and
    ''' with two dependants on the dependants page, and the screen is closed with F12, which saves
    ''' it: the code as entered, the dependants in the first two of the employee's ten slots.
    ''' </summary>
    <Fact>
    Public Sub NewEmployeeIsSavedWithTwoDependants()
        NoEmployees()
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim entry As TreeInputBase2 = NewEmployee(screen, "000201", "Fuyo Taro")
                    Dim sheet As Sheet = Ctl(Of Sheet)(entry.CurrentPage, "shtFuyoSha")
                    sheet.Focus()
                    For row As Integer = 0 To 1
                        TypeInto(sheet, 0, row, {"Fuyo Hanako", "Fuyo Jiro"}(row))
                    Next
                    PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"Fuyo Taro/1/Fuyo Hanako", "Fuyo Taro/2/Fuyo Jiro"}, NkyUIDatabase.Rows("SELECT s.ShainName, f.FuyoID, f.FuyoName FROM M_NkyShainFuyosha f JOIN M_NkyShainInfo s ON s.JimushoID = f.JimushoID AND s.NaibuID = f.NaibuID AND s.KanriID = f.KanriID WHERE s.ShainCode = @p0 AND f.FuyoName <> '' ORDER BY f.FuyoID", "000201"))
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正 → 給与単価情報: a new employee's 日給単価 and 基本給 typed on the page
    ''' (each item has its rows in the new employee's data), and 平日普通 switched in its 単価入力 list
    ''' from 任意 (calculated) to 固定 and typed, are saved with F12, for the month shown and the
    ''' months after it; a typed amount leaves its item's name (only a list tells its dependents).
    ''' </summary>
    <Fact>
    Public Sub NewEmployeeKeepsTheTypedUnitPriceAndBasePay()
        NoEmployees()
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim entry As TreeInputBase2 = NewEmployee(screen, "000202", "Tanka Hanako")
                    SelectPage(entry, "frmNkyShainTankaInfo")
                    Dim tanka As Sheet = Ctl(Of Sheet)(entry.CurrentPage, "shtTanka")
                    tanka.Focus()
                    TypeInto(tanka, 1, 0, "1000")
                    ChooseIn(tanka, 2, 2, "固定")
                    TypeInto(tanka, 1, 2, "1500")
                    Dim shikyu As Sheet = Ctl(Of Sheet)(entry.CurrentPage, "shtShikyu")
                    shikyu.Focus()
                    TypeInto(shikyu, 1, 0, "250000")
                    Assert.Equal("基本給", shikyu(0, 0).Text)
                    PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"1/1/1000", "1/12/1000", "3/1/1500", "3/12/1500"}, NkyUIDatabase.Rows("SELECT KoumokuID, Tsuki, CAST(Tanka AS int) FROM M_NkyShainKyuyoTanka WHERE NaibuID = 1 AND KoumokuKbn = '2' AND KoumokuID IN (1, 3) AND Tsuki IN (1, 12) ORDER BY KoumokuID, Tsuki"))
        Assert.Equal("1", CStr(NkyUIDatabase.Scalar("SELECT KoumokuKeisanKbn FROM M_NkyShainKyuyoTanka WHERE NaibuID = 1 AND KoumokuKbn = '2' AND KoumokuID = 3 AND Tsuki = 12")))
        Assert.Equal({"1/250000", "12/250000"}, NkyUIDatabase.Rows("SELECT Tsuki, CAST(Shikyu AS int) FROM M_NkyShainKyuyoShikyu WHERE NaibuID = 1 AND KoumokuKbn = '3' AND KoumokuID = 1 AND Tsuki IN (1, 12) ORDER BY Tsuki"))
    End Sub

    ''' <summary>Enters a new employee on the basic page of the employee screen (code, name, 確認).</summary>
    Private Shared Function NewEmployee(ByVal screen As FormBase, ByVal code As String, ByVal name As String) As TreeInputBase2
        Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
        Dim basic As Control = entry.CurrentPage
        Ctl(Of Control)(basic, "txtShainCode").Focus()
        Application.DoEvents()
        Ctl(Of Control)(basic, "txtShainCode").Text = code
        Ctl(Of Control)(basic, "txtShainName").Focus()
        Application.DoEvents()
        Ctl(Of Control)(basic, "txtShainName").Text = name
        Ctl(Of IButtonControl)(basic, "btnAffirmation").PerformClick()
        Application.DoEvents()
        Return entry
    End Function

    ''' <summary>Chooses an item of a list cell of a sheet as a user does (the cell's list, then the end of the edit).</summary>
    Private Shared Sub ChooseIn(ByVal sheet As Sheet, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        sheet.ActivePosition = New Position(column, row)
        sheet.EditState = True
        Dim list As ComboBox = sheet.Controls.OfType(Of ComboBox)().First(Function(c) c.Visible)
        list.SelectedIndex = list.Items.IndexOf(text)
        Invoke(list, "OnSelectionChangeCommitted", EventArgs.Empty)
        sheet.EditState = False
    End Sub

    ''' <summary>Types a text into a cell of a sheet as a user does (the cell's edit box, then the end of the edit).</summary>
    Private Shared Sub TypeInto(ByVal sheet As Sheet, ByVal column As Integer, ByVal row As Integer, ByVal text As String)
        sheet.ActivePosition = New Position(column, row)
        sheet.EditState = True
        sheet.Controls.OfType(Of TextBox)().First(Function(c) c.Visible).Text = text
        sheet.EditState = False
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' J15 市町村情報登録・訂正: F5 saves, opens the code guide and, once the guide is closed,
    ''' reloads the sheet under its progress window (the same window shown a second time).
    ''' </summary>
    <Fact>
    Public Sub ShichosonCodeGuideIsQuotedAndTheSheetReloaded()
        Using watch As New MessageWatch("frmNkyShichosonInyo")
            OnScreen("frmNkyShichosonInfoEntry",
                Sub(screen)
                    PressKey(screen, Keys.F5)

                    Assert.Equal({"frmNkyShichosonInyo"}, watch.Closed)
                    Assert.Empty(watch.Texts)
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' 銀行情報登録・訂正: F5 saves, opens the bank guide and, once the guide is closed, edits on
    ''' under its lock again; the guide keeps the four-digit bank code of the payroll bank list.
    ''' </summary>
    <Fact>
    Public Sub BankGuideKeepsTheCodeAndTheScreenItsLock()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        Assert.True(CreateClientData())
        NkyUIDatabase.Execute("DELETE FROM M_NkyShiyouBank WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyShiyouBank (JimushoID, NaibuID, ShiyouBankID, StartYmd, EndYmd, BankCode, BankName) VALUES (@p0, 1, 1, '00000000', '99999999', '0005', 'Test Bank')", jimusho)
        Using watch As New MessageWatch("frmNkyBankInyo")
            OnScreen("frmNkyBankInfoEntry",
                Sub(screen)
                    PressKey(screen, Keys.F5)

                    Assert.Equal({"frmNkyBankInyo"}, watch.Closed)
                    Assert.Equal(1, CInt(NkyUIDatabase.Scalar("SELECT COUNT(*) FROM T_FwkExclusion WHERE DetailesFuncID = 'NkyF'")))
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"0005"}, NkyUIDatabase.Rows("SELECT BankCode FROM M_NkyShiyouBank WHERE JimushoID = @p0 AND NaibuID = 1", jimusho))
    End Sub

    ''' <summary>
    ''' J15 市町村情報登録・訂正: the screen holds its lock again once the code guide is closed.
    ''' </summary>
    <Fact>
    Public Sub ShichosonLockIsTakenBackAfterTheCodeGuide()
        Using watch As New MessageWatch("frmNkyShichosonInyo")
            OnScreen("frmNkyShichosonInfoEntry",
                Sub(screen)
                    PressKey(screen, Keys.F5)

                    Assert.Equal(1, CInt(NkyUIDatabase.Scalar("SELECT COUNT(*) FROM T_FwkExclusion WHERE DetailesFuncID = 'NkyF'")))
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正: saving the basic page compares the employee as loaded with the one
    ''' edited, row by row through the employee key.
    ''' </summary>
    <Fact>
    Public Sub EmployeeAsLoadedIsComparedWithTheEditedOne()
        Dim loaded As New NkyShainInfoData()
        loaded.EnforceConstraints = False
        Dim shain As DataTable = loaded.Tables("M_NkyShainInfo")
        Dim row As DataRow = shain.NewRow()
        row("JimushoID") = "Jalnorex00" : row("NaibuID") = 1 : row("KanriID") = 1 : row("StartYmd") = "00000000"
        row("ShainName") = "Yamada"
        shain.Rows.Add(row)
        Dim edited As NkyShainInfoData = CType(loaded.Copy(), NkyShainInfoData)
        edited.Tables("M_NkyShainInfo").Rows(0)("ShainName") = "Suzuki"
        Dim check As MethodInfo = GetType(NkyCommon).GetMethod("CheckChangedData", BindingFlags.Static Or BindingFlags.NonPublic)

        Assert.True(CBool(check.Invoke(Nothing, New Object() {loaded.Tables("M_NkyShainInfo"), edited.Tables("M_NkyShainInfo"), False})))
        Assert.False(CBool(check.Invoke(Nothing, New Object() {loaded.Tables("M_NkyShainInfo"), loaded.Copy().Tables("M_NkyShainInfo"), False})))
    End Sub

    ''' <summary>
    ''' J23 ユーザ設定メニュー登録・訂正: the screen opens with the slots of its sheet's layout (31–45
    ''' and 51–65, the user menu's buttons) and finds each slot's stored choice by its number.
    ''' </summary>
    <Fact>
    Public Sub UserMenuOpensWithItsSlots()
        Using watch As New MessageWatch()
            OnScreen("frmNkyUserSetteiMenu",
                Sub(screen)
                    Dim sheet As Sheet = screen.Controls.Find("shtUserSetteiMenu", True).OfType(Of Sheet)().First()
                    Assert.Equal(15, sheet.MaxRows)
                    Assert.Equal("31", sheet(0, 0).Text)
                    Assert.Equal("65", sheet(3, 14).Text)
                    Assert.True(sheet.Columns(2).Hidden)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正: the employment category guide lists the named categories of the
    ''' client; the unused ones (no name) are left out.
    ''' </summary>
    <Fact>
    Public Sub KoyouKbnGuideListsTheNamedCategories()
        ' The client's employment categories as the employee screen hands them to the guide.
        Dim ds As New DataSet()
        Dim table As DataTable = ds.Tables.Add("M_NkyKoyouKbn")
        table.Columns.Add("KoyouKbnID", GetType(Integer))
        table.Columns.Add("KoyouKbnName", GetType(String))
        table.Rows.Add(1, "kbn1")
        table.Rows.Add(2, "kbn2")
        table.Rows.Add(3, DBNull.Value)
        Dim guideType As Type = GetType(NkyCommon).Assembly.GetType("Jalnorex.Ixvorio.Nky.UI.NkyJalnorexGuide2")
        Dim guide As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(guideType)

        Try
            guideType.GetMethod("InitalizeGuideDataKoyouKbn", Members).Invoke(guide, New Object() {ds})
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try

        Dim listed As DataSet = CType(guideType.GetField("mGuideData", Members).GetValue(guide), DataSet)
        Assert.Equal({"kbn1", "kbn2"}, listed.Tables(0).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("KoyouKbnName"))).ToArray())
    End Sub

    ''' <summary>The working set of a screen (its field "data").</summary>
    Private Shared Function ScreenData(ByVal screen As Form) As Object
        Return screen.GetType().GetField("data", Members).GetValue(screen)
    End Function

    ''' <summary>The client's payroll data, as the program's start makes it (CreateKomonsaki); True when made.</summary>
    Friend Shared Function CreateClientData() As Boolean
        Return New ServiceGateway.NkyCreateKomonsakiLogicGW().CreateKomonsaki(NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"),
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID")))
    End Function

    ''' <summary>The client of database/Start without employees.</summary>
    Private Shared Sub NoEmployees()
        For Each table As String In {"M_NkyShainInfo", "M_NkyShainHaigusha", "M_NkyShainFuyoNinzu", "M_NkyShainFuyosha", "M_NkyGensen"}
            NkyUIDatabase.Execute("DELETE FROM " & table & " WHERE JimushoID = @p0 AND NaibuID = 1", ConfigurationManager.AppSettings("JimushoID"))
        Next
    End Sub

    ''' <summary>Two employees of the client of database/Start (codes 000001, 000002), as the employee screen saves them.</summary>
    Private Shared Sub TwoEmployees()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        NoEmployees()
        For kanri As Integer = 1 To 2
            NkyUIDatabase.Execute("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainName, ShikyuKbnID, KoyouKbnID, ZeigakuhyoKbn, NenchoCalcKbn) " &
                                  "VALUES (@p0, 1, @p1, '00000000', '99999999', @p2, @p3, 0, 1, '1', '0')", jimusho, kanri, kanri.ToString("000000"), "Shain " & kanri.ToString())
            NkyUIDatabase.Execute("INSERT INTO M_NkyShainHaigusha (JimushoID, NaibuID, KanriID, StartYmd, EndYmd) VALUES (@p0, 1, @p1, '00000000', '99999999')", jimusho, kanri)
            NkyUIDatabase.Execute("INSERT INTO M_NkyShainFuyoNinzu (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, Fuyosu) VALUES (@p0, 1, @p1, '00000000', '99999999', 0)", jimusho, kanri)
            NkyUIDatabase.Execute("INSERT INTO M_NkyGensen (JimushoID, NaibuID, KanriID) VALUES (@p0, 1, @p1)", jimusho, kanri)
        Next
    End Sub

    ''' <summary>
    ''' J07 会社情報登録・訂正 → 保険情報 → 事業所毎の設定: closing the office insurance dialog copies
    ''' the office's codes back into the company's insurance rows; the office keeps its period.
    ''' </summary>
    <Fact>
    Public Sub OfficeInsuranceDialogKeepsTheOfficesPeriod()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        ' the client's payroll data first, as the start makes it (it would replace the insurance rows)
        CreateClientData()
        NkyUIDatabase.Execute("DELETE FROM M_NkyJigyosho WHERE JimushoID = @p0 AND NaibuID = 1 AND JigyoshoID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyJigyosho (JimushoID, NaibuID, JigyoshoID, StartYmd, EndYmd, JigyoshoCode, JigyoshoName) VALUES (@p0, 1, 1, '00000000', '99999999', 1, 'Honsha')", jimusho)
        NkyUIDatabase.Execute("DELETE FROM M_NkyHoken WHERE JimushoID = @p0 AND NaibuID = 1 AND JigyoshoID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyHoken (JimushoID, NaibuID, JigyoshoID, StartYmd, EndYmd, KenpoKbn, KenpoJimushoCode, KenpoSeiriCode1, KenpoSeiriCode2) " &
                              "VALUES (@p0, 1, 1, '00000000', '99999999', 0, '1234', 'AB', 'CD')", jimusho)
        Using watch As New MessageWatch("frmNkyJigyoHoken")
            OnScreen("frmNkyBasicInfoEntry",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyBasicHokenInfo")

                    Invoke(entry.CurrentPage, "btnJimushoHoken_Click", Nothing, EventArgs.Empty)

                    Dim hoken As DataRow = ScreenData(screen).NkyHokenData.M_NkyHoken.Select("JigyoshoID = 1")(0)
                    Assert.Contains("frmNkyJigyoHoken", watch.Closed)
                    Assert.Empty(watch.Texts)
                    Assert.Equal("99999999", CStr(hoken("EndYmd")))
                    Assert.Equal("1234", CStr(hoken("KenpoJimushoCode")))
                End Sub, New NkyBasicInfoEntryDataHolder())
        End Using
    End Sub

    ''' <summary>
    ''' J09 事業所情報登録・訂正: an office added to a client with employees is a change, and closing
    ''' the screen, which saves it, asks for the recalculation.
    ''' </summary>
    <Fact>
    Public Sub AddedOfficeAsksForTheRecalculation()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        CreateClientData()
        TwoEmployees()
        NkyUIDatabase.Execute("DELETE FROM M_NkyJigyosho WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyJigyosho (JimushoID, NaibuID, JigyoshoID, StartYmd, EndYmd, JigyoshoCode, JigyoshoName, JigyoshoHyojiName) VALUES (@p0, 1, 1, '00000000', '99999999', 1, 'Honsha', 'Honsha')", jimusho)
        ' the screen lists an office with its health insurance rate
        NkyUIDatabase.Execute("DELETE FROM M_NkyRyoritsu WHERE JimushoID = @p0 AND NaibuID = 1 AND JigyoshoID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyRyoritsu (JimushoID, NaibuID, HokenShubetsu, JigyoshoID, ShahoToukyu, StartYmd, EndYmd) VALUES (@p0, 1, 1, 1, 0, '00000000', '99999999')", jimusho)
        Using watch As New MessageWatch()
            OnScreen("frmNkyJigyoInfoEntry",
                Sub(screen)
                    Dim sheet As Sheet = Ctl(Of Sheet)(screen, "shtJigyoInfoSaki")
                    TypeInto(sheet, 0, 1, "2")
                    TypeInto(sheet, 1, 1, "Shiten")
                    TypeInto(sheet, 2, 1, "Shiten")
                End Sub)
            Assert.Contains("再計算しました。", watch.Texts)
        End Using
        Assert.Equal({"1", "2"}, NkyUIDatabase.Rows("SELECT JigyoshoCode FROM M_NkyJigyosho WHERE JimushoID = @p0 AND NaibuID = 1 ORDER BY JigyoshoCode", jimusho))
    End Sub

    ''' <summary>
    ''' J11 給与項目情報登録・訂正 → 単価 → F6 単価計算式: the dialog opens on the item's rounding
    ''' (its combos find the stored codes among their items) and closes with it.
    ''' </summary>
    <Fact>
    Public Sub TankaFormulaDialogClosesWithItsRounding()
        Using watch As New MessageWatch("frmNkyKyuyoTankaKeisan")
            OnScreen("frmNkyKyuyoInfoEntry",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyKyuyoTankaInfo")

                    Invoke(entry.CurrentPage, "frmNkyKyuyoTankaInfo_F6KeyDown")

                    Assert.Contains("frmNkyKyuyoTankaKeisan", watch.Closed)
                    Assert.Empty(watch.Texts)
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' J19 社員コード変更: a code typed into 変更前 is changed on 確認, and a code that another
    ''' employee has is refused (whether or not the employee search opens).
    ''' </summary>
    <Fact>
    Public Sub ShainCodeIsChangedAndADuplicateRefused()
        TwoEmployees()
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainCodeChange",
                Sub(screen)
                    For Each change As String() In {New String() {"2", "10"}, New String() {"10", "1"}}
                        Invoke(screen, "txtShainCodeBefor_Enter", Nothing, EventArgs.Empty)
                        Ctl(Of Control)(screen, "txtShainCodeBefor").Text = change(0)
                        Invoke(screen, "txtShainCodeBefor_Validating", Nothing, New ComponentModel.CancelEventArgs())
                        Invoke(screen, "txtShainCodeBefor_Validated", Nothing, EventArgs.Empty)
                        Ctl(Of Control)(screen, "txtShainCodeAfter").Text = change(1)
                        Invoke(screen, "txtShainCodeAfter_Leave", Nothing, EventArgs.Empty)
                        Invoke(screen, "btnAffirmation_Click", Nothing, EventArgs.Empty)
                    Next
                End Sub)
            Assert.Contains("社員コードが重複しています。", watch.Texts)
        End Using
        Assert.Equal("000001", CStr(NkyUIDatabase.Scalar("SELECT ShainCode FROM M_NkyShainInfo WHERE NaibuID = 1 AND KanriID = 1")))
        Assert.Equal("000010", CStr(NkyUIDatabase.Scalar("SELECT ShainCode FROM M_NkyShainInfo WHERE NaibuID = 1 AND KanriID = 2")))
    End Sub

    ''' <summary>
    ''' J68 給与所得の源泉徴収票入力 (page 06): the screen opens on the first employee and saves
    ''' every employee when it closes.
    ''' </summary>
    <Fact>
    Public Sub GensenInputShowsTheFirstEmployee()
        TwoEmployees()
        Using watch As New MessageWatch()
            OnScreen("frmNkyGensenInput",
                Sub(screen)
                    Assert.Equal("000001", Ctl(Of Control)(screen, "txtShainCode").Text)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正 → 扶養情報: the dependants' 年, 月 and 日 columns show their text after
    ''' the page has cleared its sheet to show the employee.
    ''' </summary>
    <Fact>
    Public Sub DependantsBirthdayColumnsKeepTheirText()
        NoEmployees()
        Dim texts As String() = Nothing
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim sheet As Sheet = Ctl(Of Sheet)(NewEmployee(screen, "000202", "Fuyo Saburo").CurrentPage, "shtFuyoSha")
                    texts = {sheet(9, 9).Text, sheet(11, 9).Text, sheet(13, 9).Text}
                End Sub)
        End Using
        Assert.Equal({"年", "月", "日"}, texts)
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正 → 通勤手当情報: an employee's stored 通勤区分 is chosen again in its list
    ''' (the page finds it by its ID, the item's key), so that F12 keeps it.
    ''' </summary>
    <Fact>
    Public Sub TsukinCategoryIsShownAgain()
        TwoEmployees()
        NkyUIDatabase.Execute("UPDATE M_NkyShainInfo SET TsukinKbnID = @p0 WHERE NaibuID = 1 AND KanriID = 1", 7)
        Dim chosen As Object = Nothing
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyShainTsukinInfo")
                    Dim combo As GrapeCity.Win.Input.Combo = Ctl(Of GrapeCity.Win.Input.Combo)(entry.CurrentPage, "cboTsukinKbnID")
                    chosen = If(combo.SelectedItem Is Nothing, Nothing, combo.SelectedItem.Value)
                End Sub)
        End Using
        Assert.Equal("7", CStr(chosen))
    End Sub

    ''' <summary>Enters a new employee on the employee screen and puts the focus on a field of its 振込情報 page.</summary>
    Private Shared Function FurikomiField(ByVal screen As FormBase, ByVal code As String, ByVal name As String, ByVal field As String) As Control
        Dim entry As TreeInputBase2 = NewEmployee(screen, code, name)
        SelectPage(entry, "frmNkyShainFurikomiInfo")
        Dim txt As Control = Ctl(Of Control)(entry.CurrentPage, field)
        txt.Focus()
        Application.DoEvents()
        Return txt
    End Function

    ''' <summary>Types the characters into the field as the keyboard does (a WM_CHAR each).</summary>
    Private Shared Sub TypeKeys(ByVal field As Control, ByVal keys As String)
        For Each c As Char In keys
            GetType(Control).GetMethod("WndProc", Members).Invoke(field, {Message.Create(field.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正 → 振込情報: a 振込元銀行 typed as its bank and branch code takes that
    ''' account's ID, which F12 saves with the employee's accounts.
    ''' </summary>
    <Fact>
    Public Sub TypedFurikomiBankIsSaved()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        ' the client's payroll data first, as the start makes it (it would replace the paying accounts)
        CreateClientData()
        NoEmployees()
        NkyUIDatabase.Execute("DELETE FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyFurikomiBank (JimushoID, NaibuID, FurikomiBankID, StartYmd, EndYmd, BankCode, BankName, ShitenCode, ShitenName) " &
                              "VALUES (@p0, 1, 5, '00000000', '99999999', '0001', 'Mizuho', '001', 'Honten')", jimusho)
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim bank As Control = FurikomiField(screen, "000203", "Furikomi Taro", "txtFurikomiBankID")
                    bank.Text = "0001001"
                    Ctl(Of Control)(DirectCast(screen, TreeInputBase2).CurrentPage, "txtBankCode1").Focus()
                    Application.DoEvents()
                    PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"5"}, NkyUIDatabase.Rows("SELECT DISTINCT FurikomiBankID FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1", jimusho))
    End Sub

    ''' <summary>
    ''' J16 → 振込情報: 支店コード, read-only by its designer, takes a branch code typed
    ''' after F5 上書切替 turned its override on, and F12 saves it with its flag.
    ''' </summary>
    <Fact>
    Public Sub OverriddenShitenCodeTakesTheTypedCode()
        NoEmployees()
        NkyUIDatabase.Execute("DELETE FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1", ConfigurationManager.AppSettings("JimushoID"))
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim shiten As Control = FurikomiField(screen, "000204", "Shiten Taro", "txtShitenCode1")
                    PressKey(screen, Keys.F5)
                    TypeKeys(shiten, "100")
                    Assert.Equal("100", shiten.Text)
                    PressKey(screen, Keys.F12)
                End Sub)
            Assert.Empty(watch.Texts)
        End Using
        Assert.Equal({"100/1"}, NkyUIDatabase.Rows("SELECT ShitenCode, ShitenCodeKbn FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1 AND KyuyoShoyoKbn = '1' AND FurikomiKozaID = '1'", ConfigurationManager.AppSettings("JimushoID")))
    End Sub

    ''' <summary>
    ''' J16 → 振込情報 → 賞与振込口座: closing the bonus account dialog writes the second account's
    ''' 振込額 into the second account's row alone; the first account keeps no amount of its own.
    ''' </summary>
    <Fact>
    Public Sub ShoyoSecondAccountAmountStaysOnTheSecondAccount()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        TwoEmployees()
        NkyUIDatabase.Execute("DELETE FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        For koza As Integer = 1 To 2
            NkyUIDatabase.Execute("INSERT INTO M_NkyShainFurikomiKoza (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, KyuyoShoyoKbn, FurikomiKozaID, KozaCode, Furikomi) " &
                                  "VALUES (@p0, 1, 1, '00000000', '99999999', '2', @p1, @p2, @p3)", jimusho, koza.ToString(), "123456" & koza.ToString(), If(koza = 2, CObj("30000"), DBNull.Value))
        Next
        Using watch As New MessageWatch("frmNkyShainFurikomiShoyoInfo")
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim entry As TreeInputBase2 = DirectCast(screen, TreeInputBase2)
                    SelectPage(entry, "frmNkyShainFurikomiInfo")
                    Ctl(Of IButtonControl)(entry.CurrentPage, "btnShoyoSet").PerformClick()
                    PressKey(screen, Keys.F12)
                End Sub)
        End Using
        Assert.Equal({"1/", "2/30000"}, NkyUIDatabase.Rows("SELECT FurikomiKozaID, COALESCE(Furikomi, '') FROM M_NkyShainFurikomiKoza WHERE JimushoID = @p0 AND NaibuID = 1 AND KyuyoShoyoKbn = '2' ORDER BY FurikomiKozaID", jimusho))
    End Sub

    ''' <summary>
    ''' J16 → 扶養情報: 源泉扶養数 saved as the user's own (F5, a count typed, F12) and
    ''' switched off with one F5 on the next opening shows the calculated count, which the page
    ''' writes after the switch, refuses a typed digit, and F12 saves that count with the flag off.
    ''' </summary>
    <Fact>
    Public Sub GensenFuyosuSwitchedOffWithF5IsCalculatedAgain()
        NoEmployees()
        Dim text As String = Nothing
        Dim switchAndType As Action(Of FormBase, Char) =
            Sub(screen, c)
                Dim gensen As Control = Ctl(Of Control)(DirectCast(screen, TreeInputBase2).CurrentPage, "txtGensenFuyosu")
                gensen.Focus()
                Application.DoEvents()
                PressKey(screen, Keys.F5)
                TypeKeys(gensen, c)
                text = gensen.Text
                PressKey(screen, Keys.F12)
            End Sub
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput", Sub(screen) switchAndType(NewEmployee(screen, "000205", "Gensen Taro"), "5"c))
            Assert.Equal({"5/True"}, NkyUIDatabase.Rows("SELECT GensenFuyosu, GensenFuyosuKbn FROM M_NkyShainFuyoNinzu WHERE NaibuID = 1"))
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    SelectPage(DirectCast(screen, TreeInputBase2), "frmNkyShainFuyoInfo")
                    switchAndType(screen, "7"c)
                End Sub)
        End Using
        Assert.Equal("0", text)
        Assert.Equal({"0/False"}, NkyUIDatabase.Rows("SELECT GensenFuyosu, GensenFuyosuKbn FROM M_NkyShainFuyoNinzu WHERE NaibuID = 1"))
    End Sub

    ''' <summary>
    ''' J16 社員情報登録・訂正 → 社会保険情報: an employee of an office (事業所) that has no rates of
    ''' its own opens the page on the company's rates, without a message.
    ''' </summary>
    <Fact>
    Public Sub ShahoPageOpensForAnOfficeWithoutItsOwnRates()
        Dim jimusho As String = ConfigurationManager.AppSettings("JimushoID")
        CreateClientData()
        NoEmployees()
        NkyUIDatabase.Execute("DELETE FROM M_NkyJigyosho WHERE JimushoID = @p0 AND NaibuID = 1 AND JigyoshoID = 1", jimusho)
        NkyUIDatabase.Execute("INSERT INTO M_NkyJigyosho (JimushoID, NaibuID, JigyoshoID, StartYmd, EndYmd, JigyoshoCode, JigyoshoName) VALUES (@p0, 1, 1, '00000000', '99999999', 1, 'Shiten')", jimusho)
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    NewEmployee(screen, "000206", "Shaho Taro")
                    PressKey(screen, Keys.F12)
                End Sub)
        End Using
        NkyUIDatabase.Execute("UPDATE M_NkyShainInfo SET JigyoshoCode = 1 WHERE JimushoID = @p0 AND NaibuID = 1", jimusho)
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    SelectPage(DirectCast(screen, TreeInputBase2), "frmNkyShainShahoInfo")
                    Assert.Empty(watch.Texts)
                End Sub)
        End Using
    End Sub

    ''' <summary>
    ''' J16 → 扶養情報: a 続柄 code that is no number clears the relationship's name; leaving the
    ''' code cell empty keeps the name chosen before.
    ''' </summary>
    <Fact>
    Public Sub ZokugaraNameIsClearedForAnInvalidCode()
        NoEmployees()
        Dim names As New List(Of String)
        Using watch As New MessageWatch()
            OnScreen("frmNkyShainInfoInput",
                Sub(screen)
                    Dim entry As TreeInputBase2 = NewEmployee(screen, "000207", "Zoku Taro")
                    SelectPage(entry, "frmNkyShainFuyoInfo")
                    Dim sheet As Sheet = Ctl(Of Sheet)(entry.CurrentPage, "shtFuyoSha")
                    For Each code As String In {"3", "", "a"}
                        sheet.ActivePosition = New Position(5, 0)
                        Invoke(entry.CurrentPage, "shtFuyoSha_EnteredCell", sheet, EventArgs.Empty)
                        sheet(5, 0).Text = code
                        Invoke(entry.CurrentPage, "shtFuyoSha_LeaveCell", sheet, New LeaveCellEventArgs(New Position(5, 0), New Position(7, 0)))
                        names.Add(sheet(6, 0).Text)
                    Next
                End Sub)
        End Using
        Assert.Equal({"子", "子", ""}, names.ToArray())
    End Sub

End Class

Imports System.Configuration
Imports System.Reflection
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Jobs of menu page 01 (事前登録処理), as their screens run them.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class Page01Tests

    Public Sub New()
        NkySetup.Run()
        Reflection.Assembly.Load("JalnorexIxvorioNkyUI")
    End Sub

    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Shared Sub Invoke(ByVal target As Object, ByVal name As String)
        Try
            target.GetType().GetMethod(name, Members).Invoke(target, Nothing)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' Closes each message the program shows while it is active and keeps its text; closes the
    ''' dialogs of the names given too once they are loaded, no progress window showing (as the user would with F12).
    ''' </summary>
    Private NotInheritable Class MessageWatch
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
                        ElseIf dialogs.Contains(f.Name) AndAlso f.Modal AndAlso
                               Not Application.OpenForms.OfType(Of JalnorexProgressDialog)().Any(Function(p) p.Visible) Then
                            Closed.Add(f.Name)
                            f.DialogResult = DialogResult.Cancel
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
    Private Shared Sub PressKey(ByVal form As Control, ByVal key As Keys)
        Dim bar As JalnorexFunctionControl = form.Controls.Find("uclBaseFunction", True).OfType(Of JalnorexFunctionControl)().First()
        bar.PerformKey(key)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Opens the screen from the menu of the client that database/Start holds, hands it on, and
    ''' closes the menu with its screens afterwards (a watch of the caller answers any message meanwhile).
    ''' </summary>
    Private Shared Sub OnScreen(ByVal formName As String, ByVal use As Action(Of FormBase))
        Dim menu As MenuBase = NkyStart.OpenMenu(NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"),
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID")))
        Try
            Dim screen As FormBase = FormController.Instance.Open(formName, menu)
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

End Class

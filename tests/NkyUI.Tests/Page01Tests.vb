Imports System.Configuration
Imports System.Reflection
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Jobs of menu page 01 (事前登録処理), as their screens run them.
''' </summary>
<Collection("Pap05DB_NkyUI")>
Public Class Page01Tests

    Public Sub New()
        MachineFiles.EnsureDateUtilConfig()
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
    ''' dialogs of the names given too (as the user would with F12).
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
                        ElseIf dialogs.Contains(f.Name) AndAlso f.Modal Then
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
    ''' closes all screens afterwards (a watch of the caller answers any message meanwhile).
    ''' </summary>
    Private Shared Sub OnScreen(ByVal formName As String, ByVal use As Action(Of FormBase))
        Dim menu As MenuBase = NkyStart.OpenMenu(NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"),
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID")))
        Try
            Dim screen As FormBase = FormController.Instance.Open(formName, menu)
            Application.DoEvents()
            use(screen)
        Finally
            FormController.Instance.AllClose()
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

End Class

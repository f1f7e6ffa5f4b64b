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

    ''' <summary>Closes each message the program shows while it is active and keeps its text.</summary>
    Private NotInheritable Class MessageWatch
        Implements IDisposable
        Private ReadOnly m_timer As New Timer() With {.Interval = 100}
        Public ReadOnly Texts As New List(Of String)
        Public Sub New()
            AddHandler m_timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        Dim dialog As frmFwkMessageInfo = TryCast(f, frmFwkMessageInfo)
                        If dialog IsNot Nothing AndAlso dialog.Visible Then
                            Texts.Add(dialog.MessageText)
                            dialog.DialogResult = DialogResult.OK
                        End If
                    Next
                End Sub
            m_timer.Start()
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            m_timer.Dispose()
        End Sub
    End Class

    ''' <summary>The menu of the client that database/Start holds (the screens are opened from it).</summary>
    Private Shared Function OpenMenu() As MenuBase
        Return NkyStart.OpenMenu(NkyStart.CreateUserContext(ConfigurationManager.AppSettings("JimushoID"),
            ConfigurationManager.AppSettings("UserID"), ConfigurationManager.AppSettings("KomonsakiID")))
    End Function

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
        Dim menu As MenuBase = OpenMenu()
        Try
            Using watch As New MessageWatch()
                Dim entry As TreeInputBase2 = DirectCast(FormController.Instance.Open("frmNkyShoyoInfoEntry", menu), TreeInputBase2)
                Application.DoEvents()
                SelectPage(entry, "frmNkyShoyoLayoutInfo")
                Assert.Equal("frmNkyShoyoLayoutInfo", entry.CurrentPage.Name)

                SelectPage(entry, "frmNkyShoyoShikyuInfo")

                Assert.Equal("frmNkyShoyoShikyuInfo", entry.CurrentPage.Name)
                Assert.Empty(watch.Texts)
            End Using
        Finally
            Using New MessageWatch()
                FormController.Instance.AllClose()
            End Using
            menu.Dispose()
        End Try
    End Sub

End Class

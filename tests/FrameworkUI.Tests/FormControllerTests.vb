''' <summary>A menu as the designers make one: their AutoScaleBaseSize and the designed ClientSize.</summary>
Public Class frmUiTestMenu
    Inherits MenuBase
    Public Sub New()
        Me.AutoScaleBaseSize = New Drawing.Size(5, 12)
        Me.ClientSize = New Drawing.Size(1016, 696)
    End Sub
End Class

''' <summary>A menu whose Load is refused (as the menu lock refuses a start): it closes in its Load.</summary>
Public Class frmUiTestRefusedMenu
    Inherits frmUiTestMenu
    Public ShownCount As Integer
    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        CloseMe()
    End Sub
    Private Sub Me_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ShownCount += 1
    End Sub
End Class

''' <summary>A screen of these tests, opened by its class name as the menu buttons do.</summary>
Public Class frmUiTestScreen
    Inherits FormBase
End Class

''' <summary>The screen that opens it, and hears when it closed.</summary>
Public Class frmUiTestParent
    Inherits FormBase

    Public ClosedChildren As New List(Of String)

    Public Overrides Sub ChildFormClosed(ByVal childFormName As String)
        ClosedChildren.Add(childFormName)
    End Sub
End Class

Public Class FormControllerTests

    <Fact>
    Public Sub OpensAScreenByItsClassNameUnderItsParentAndTellsTheParentWhenItCloses()
        Dim parent As New frmUiTestParent With {.Name = "frmUiTestParent"}
        parent.UserContext = New UserContextData()
        parent.Show()
        Dim holder As New DataHolder()
        Try
            Dim child As FormBase = FormController.Instance.Open("frmUiTestScreen", parent, holder)

            Assert.IsType(Of frmUiTestScreen)(child)
            Assert.True(child.Visible)
            Assert.Same(holder, child.DataHolder)
            Assert.Same(parent.UserContext, child.UserContext)
            Assert.Same(parent, FormController.Instance.FindParentForm(child))

            child.Name = "frmUiTestScreen"
            child.CloseMe()

            Assert.True(child.IsDisposed)
            Assert.Equal({"frmUiTestScreen"}, parent.ClosedChildren)
            Assert.Null(FormController.Instance.FindParentForm(child))
        Finally
            parent.CloseMe()
        End Try
    End Sub

    ''' <summary>A screen keeps its designed size on this machine's fonts, and its function bar stays inside it.</summary>
    <Fact>
    Public Sub ScreenKeepsItsDesignedSizeAndItsFunctionBarStaysInside()
        Using menu As New frmUiTestMenu()
            menu.Show()
            Assert.Equal(New Drawing.Size(1016, 696), menu.ClientSize)
            Dim keys As Control() = menu.UclBaseFunctionControl.Controls.Cast(Of Control)().ToArray()
            Assert.Equal(12, keys.Length)
            Assert.All(keys, Sub(k) Assert.True(menu.PointToClient(k.PointToScreen(New Drawing.Point(k.Width, 0))).X <= menu.ClientSize.Width, k.Text & " lies past the right edge"))
        End Using
    End Sub

    ''' <summary>A screen closed in its Load raises no Shown.</summary>
    <Fact>
    Public Sub AScreenClosedInItsLoadIsNotShown()
        Dim menu As New frmUiTestRefusedMenu()
        menu.Show()
        Application.DoEvents()
        Assert.True(menu.IsClosed)
        Assert.Equal(0, menu.ShownCount)
        menu.Dispose()
    End Sub


    <Fact>
    Public Sub AScreenThatTakesThePlaceOfTheFirstStaysOpenAsTheFirst()
        Dim first As New frmUiTestParent()
        first.UserContext = New UserContextData()
        FormController.Instance.Open(first)
        Dim replacement As FormBase = FormController.Instance.OpenReplace("frmUiTestScreen", first)
        Try
            Assert.True(first.IsDisposed)
            Assert.True(replacement.Visible)
            Assert.Same(first.UserContext, replacement.UserContext)
            Assert.Same(replacement, FormController.Instance.RootNode.Form)
        Finally
            replacement.CloseMe()
        End Try
    End Sub

    <Fact>
    Public Sub AScreenOfAnotherSubsystemIsMadeFromTheProgramFoldersScreenAssemblies()
        ' LocalType 9: the program folder is the test's own, where the build put Dss.UI.dll, which nothing has loaded.
        Dim localType As String = Jalnorex.Ixvorio.Framework.Library.RegUtil.GetSettingString("LocalType", "SystemInfo")
        Jalnorex.Ixvorio.Framework.Library.RegUtil.SaveSettingString("LocalType", "9", "SystemInfo")
        Try
            Using form As FormBase = FormController.Instance.CreateForm("frmDssMenuEtax")
                Assert.Equal("Dss.UI", form.GetType().Assembly.GetName().Name)
            End Using
        Finally
            Jalnorex.Ixvorio.Framework.Library.RegUtil.SaveSettingString("LocalType", If(localType, ""), "SystemInfo")
        End Try
    End Sub

    <Fact>
    Public Sub AScreenThatNoAssemblyHoldsIsNotOpened()
        Assert.Throws(Of TypeLoadException)(Function() FormController.Instance.Open("frmNoSuchScreen", Nothing, Nothing))
    End Sub

End Class

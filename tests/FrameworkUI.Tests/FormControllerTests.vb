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
    Public Sub AScreenThatNoAssemblyHoldsIsNotOpened()
        Assert.Throws(Of TypeLoadException)(Function() FormController.Instance.Open("frmNoSuchScreen", Nothing, Nothing))
    End Sub

End Class

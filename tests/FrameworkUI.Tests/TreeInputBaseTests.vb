Imports Infragistics.Win.UltraWinTree

''' <summary>A page that can refuse to be left.</summary>
Public Class frmUiTestPage
    Inherits TreePageBase2

    Public KeepUser As Boolean
    Public Shown As Integer
    Public F5Count As Integer
    ''' <summary>Times its first field was entered before the page was shown (PageAfterSelect).</summary>
    Public EnteredUnshown As Integer

    Public Sub New()
        Dim field As New TextBox() With {.Name = "txtField", .TabIndex = 0}
        AddHandler field.Enter, Sub() If Shown = 0 Then EnteredUnshown += 1
        Controls.Add(field)
    End Sub

    Protected Overrides Function PageBeforeSelect() As Boolean
        Return KeepUser
    End Function

    Protected Overrides Sub PageAfterSelect()
        Shown += 1
    End Sub

    Private Sub Page_F5KeyDown() Handles Me.F5KeyDown
        F5Count += 1
    End Sub
End Class

Public Class frmUiTestPage2
    Inherits frmUiTestPage
End Class

Public Class frmUiTestTreeInput
    Inherits TreeInputBase2

    Public Sub Build()
        NodeAdd("root", "入力", "", Nothing, Nothing, NodeStyle.Default, CheckState.Indeterminate, Nothing, False)
        NodeAdd("frmUiTestPage", "一", "frmUiTestPage", Nothing, Nothing, NodeStyle.Standard, CheckState.Checked, "root", True)
        NodeAdd("frmUiTestPage2", "二", "frmUiTestPage2", Nothing, Nothing, NodeStyle.Standard, CheckState.Checked, "root", True)
        ' In the order of the program's screens: the first node is selected before the pages exist.
        treBase.ExpandAll()
        treBase.Nodes(0).Nodes("frmUiTestPage").Selected = True
        CreateInstance()
    End Sub
End Class

Public Class TreeInputBaseTests

    <Fact>
    Public Sub ThePageOfASelectedNodeIsShownUnlessTheCurrentPageKeepsTheUser()
        Using screen As New frmUiTestTreeInput()
            screen.Show()
            screen.Build()
            Dim first As frmUiTestPage = DirectCast(screen.CurrentPage, frmUiTestPage)
            Assert.IsType(Of frmUiTestPage)(first)
            Assert.Equal(1, first.Shown)
            Assert.False(first.IsLastPage)

            first.KeepUser = True
            screen.MoveNextPage()
            Assert.Same(first, screen.CurrentPage)

            first.KeepUser = False
            screen.MoveNextPage()
            Dim second As frmUiTestPage = DirectCast(screen.CurrentPage, frmUiTestPage)
            Assert.IsType(Of frmUiTestPage2)(second)
            Assert.True(second.IsLastPage)
            Assert.True(second.Visible)
            Assert.False(first.Visible)

            ' A function key of the screen reaches the page that is shown, while the key is enabled.
            screen.UclBaseFunctionControl.PerformKey(Keys.F5)
            screen.UclBaseFunctionControl.F5Enabled = False
            screen.UclBaseFunctionControl.PerformKey(Keys.F5)
            Assert.Equal(1, second.F5Count)
            Assert.Equal(0, first.F5Count)
        End Using
    End Sub

    ''' <summary>
    ''' A page shown by its node takes no focus (Mono's Form gave the first field of a page
    ''' that is made visible the focus, whose Enter ran before PageAfterSelect loaded the page; 社保情報
    ''' showed Object reference not set): the page's fields are entered only after it is shown, and
    ''' the tree keeps the focus.
    ''' </summary>
    <Fact>
    Public Sub APageShownByItsNodeTakesNoFocusBeforeItIsShown()
        Using screen As New frmUiTestTreeInput()
            screen.Show()
            screen.Build()
            screen.TreeControl.Focus()
            Application.DoEvents()
            screen.TreeControl.Nodes(0).Nodes("frmUiTestPage2").Selected = True
            Application.DoEvents()
            Dim second As frmUiTestPage = DirectCast(screen.CurrentPage, frmUiTestPage)
            Assert.Equal(0, second.EnteredUnshown)
            Assert.True(screen.TreeControl.Focused)
        End Using
    End Sub

End Class

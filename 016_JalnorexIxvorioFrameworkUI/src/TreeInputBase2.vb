Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Base of an input screen made of pages: the tree of pages (treBase) on the left, the current
''' page on the right, the header, the function bar and the buttons to the previous and next
''' page. A page is a TreePageBase2 named in NodeAdd; CreateInstance makes the pages, and
''' selecting a node shows its page after the current page agreed to be left (PageBeforeSelect).
''' The function keys go to the screen's F-key events and to the current page's.
''' </summary>
<ClassVersion("1.0.0")>
Public Class TreeInputBase2
    Inherits FormBase

    ''' <summary>
    ''' Raised by OnKey when the function bar reports F1 to F12, before the same key is passed on to
    ''' the current page; the events carry no arguments, so a handler reads CurrentPage for context.
    ''' </summary>
    Public Event F1KeyDown()
    Public Event F2KeyDown()
    Public Event F3KeyDown()
    Public Event F4KeyDown()
    Public Event F5KeyDown()
    Public Event F6KeyDown()
    Public Event F7KeyDown()
    Public Event F8KeyDown()
    Public Event F9KeyDown()
    Public Event F10KeyDown()
    Public Event F11KeyDown()
    Public Event F12KeyDown()
    ''' <summary>
    ''' The Shift variants, raised the same way by OnKey when the shift flag is True.
    ''' </summary>
    Public Event SF1KeyDown()
    Public Event SF2KeyDown()
    Public Event SF3KeyDown()
    Public Event SF4KeyDown()
    Public Event SF5KeyDown()
    Public Event SF6KeyDown()
    Public Event SF7KeyDown()
    Public Event SF8KeyDown()
    Public Event SF9KeyDown()
    Public Event SF10KeyDown()
    Public Event SF11KeyDown()
    Public Event SF12KeyDown()

    ''' <summary>What NodeAdd knows of a node.</summary>
    Friend Class PageInfo
        ''' <summary>
        ''' FormName is resolved to a class by CreateInstance, and Page holds the instance it made.
        ''' Page stays Nothing for a node without a form name, so code that walks the tree tests
        ''' Page before using it.
        ''' </summary>
        Public FormName As String
        Public StartControlName As String
        Public EndControlName As String
        ''' <summary>
        ''' True when NodeAdd was told isPage or was given a form name; PageNodes, Move and
        ''' IsLastPage select nodes by this flag.
        ''' </summary>
        Public IsPage As Boolean
        Public Page As TreePageBase2
    End Class

    ''' <summary>
    ''' Made and laid out in the constructor; the Handles clauses below depend on these WithEvents
    ''' fields.
    ''' </summary>
    Protected WithEvents uclBaseHeader As JalnorexHeaderControl
    Protected WithEvents uclBaseFunction As JalnorexFunctionControl
    Protected WithEvents pnlBaseTree As JalnorexPanel
    Protected WithEvents treBase As UltraTree
    Protected WithEvents treBaseSplitter As Splitter
    Protected WithEvents pnlBaseApp As JalnorexPanel
    Protected WithEvents pnlBaseUser2 As JalnorexPanel
    Protected WithEvents pnlBaseFixedArea As JalnorexPanel
    Protected WithEvents JalnorexGroupBox1 As JalnorexGroupBox
    Protected WithEvents chkBaseMoveItem As JalnorexCheckEditor
    Protected WithEvents btnBaseMovePrevious As JalnorexButton
    Protected WithEvents btnBaseMoveNext As JalnorexButton

    ''' <summary>
    ''' The one visible page, or Nothing before any page is shown; only ShowPage assigns it.
    ''' </summary>
    Private m_currentPage As TreePageBase2
    ''' <summary>
    ''' While True, treBase_BeforeSelect lets every selection through without asking the current
    ''' page.
    ''' </summary>
    Private m_selecting As Boolean

    Public Sub New()
        uclBaseHeader = New JalnorexHeaderControl()
        uclBaseFunction = New JalnorexFunctionControl()
        pnlBaseTree = New JalnorexPanel()
        treBase = New UltraTree()
        treBaseSplitter = New Splitter()
        pnlBaseApp = New JalnorexPanel()
        pnlBaseUser2 = New JalnorexPanel()
        pnlBaseFixedArea = New JalnorexPanel()
        JalnorexGroupBox1 = New JalnorexGroupBox()
        chkBaseMoveItem = New JalnorexCheckEditor()
        btnBaseMovePrevious = New JalnorexButton()
        btnBaseMoveNext = New JalnorexButton()

        ' Layout is held until every control is added, so docking is worked out once at
        ' ResumeLayout rather than after each Add.
        Me.SuspendLayout()
        Me.ClientSize = New Size(1016, 696)

        uclBaseHeader.Name = "uclBaseHeader"
        uclBaseHeader.Dock = DockStyle.Top
        uclBaseFunction.Name = "uclBaseFunction"
        uclBaseFunction.Dock = DockStyle.Bottom
        ' Only F10 and F12 get captions here; the other keys keep the function bar's own text
        ' until a screen sets them.
        uclBaseFunction.F10KeyText = "確認へ"
        uclBaseFunction.F12KeyText = "終了"

        pnlBaseTree.Name = "pnlBaseTree"
        pnlBaseTree.Dock = DockStyle.Left
        ' The tree column starts 160 pixels wide; the splitter docked beside it lets the user
        ' resize it.
        pnlBaseTree.Width = 160
        treBase.Name = "treBase"
        treBase.Dock = DockStyle.Fill
        pnlBaseFixedArea.Name = "pnlBaseFixedArea"
        pnlBaseFixedArea.Dock = DockStyle.Bottom
        pnlBaseFixedArea.Height = 96
        JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        JalnorexGroupBox1.Dock = DockStyle.Fill
        chkBaseMoveItem.Name = "chkBaseMoveItem"
        chkBaseMoveItem.Text = "選択項目のみ移動"
        chkBaseMoveItem.SetBounds(6, 8, 140, 20)
        btnBaseMovePrevious.Name = "btnBaseMovePrevious"
        btnBaseMovePrevious.Text = "前へ"
        btnBaseMovePrevious.SetBounds(6, 34, 68, 28)
        btnBaseMoveNext.Name = "btnBaseMoveNext"
        btnBaseMoveNext.Text = "次へ"
        btnBaseMoveNext.SetBounds(78, 34, 68, 28)
        JalnorexGroupBox1.Controls.Add(chkBaseMoveItem)
        JalnorexGroupBox1.Controls.Add(btnBaseMovePrevious)
        JalnorexGroupBox1.Controls.Add(btnBaseMoveNext)
        pnlBaseFixedArea.Controls.Add(JalnorexGroupBox1)
        pnlBaseTree.Controls.Add(treBase)
        ' WinForms docks the control added last first, so pnlBaseFixedArea (added after treBase)
        ' claims its 96-pixel strip at the bottom and treBase fills what is left above it.
        pnlBaseTree.Controls.Add(pnlBaseFixedArea)

        treBaseSplitter.Name = "treBaseSplitter"
        treBaseSplitter.Dock = DockStyle.Left
        pnlBaseApp.Name = "pnlBaseApp"
        pnlBaseApp.Dock = DockStyle.Fill
        pnlBaseUser2.Name = "pnlBaseUser2"
        pnlBaseUser2.Dock = DockStyle.Bottom
        ' Height 0 means this bottom panel takes no space until a derived screen gives it a
        ' height.
        pnlBaseUser2.Height = 0

        ' Same reverse docking order: header (top) and function bar (bottom) are placed first,
        ' then the tree panel and splitter on the left, then pnlBaseUser2 at the bottom, and
        ' pnlBaseApp fills the remaining area where the pages go.
        Me.Controls.Add(pnlBaseApp)
        Me.Controls.Add(pnlBaseUser2)
        Me.Controls.Add(treBaseSplitter)
        Me.Controls.Add(pnlBaseTree)
        Me.Controls.Add(uclBaseFunction)
        Me.Controls.Add(uclBaseHeader)
        Me.ResumeLayout(False)
    End Sub

#Region "properties"

    ''' <summary>The function bar.</summary>
    Public ReadOnly Property UclBaseFunctionControl As JalnorexFunctionControl
        Get
            Return uclBaseFunction
        End Get
    End Property

    ''' <summary>The page that is shown.</summary>
    Public ReadOnly Property CurrentPage As TreePageBase2
        Get
            Return m_currentPage
        End Get
    End Property

    ''' <summary>The tree of pages.</summary>
    Public ReadOnly Property TreeControl As UltraTree
        Get
            Return treBase
        End Get
    End Property

    ''' <summary>The pages in the order of the tree.</summary>
    Public ReadOnly Property Pages As List(Of TreePageBase2)
        Get
            ' Nodes whose page has not been made yet are left out, so this list is empty for
            ' form-named nodes until CreateInstance has run.
            Return PageNodes().Where(Function(n) Info(n).Page IsNot Nothing).Select(Function(n) Info(n).Page).ToList()
        End Get
    End Property

#End Region

#Region "building the tree"

    ''' <summary>
    ''' Adds a node to the tree under the node <paramref name="parentKey"/> (the root when
    ''' empty). A node with a <paramref name="formName"/> has a page of that class; the focus
    ''' goes to <paramref name="startControlName"/> when the page is shown, and leaving
    ''' <paramref name="endControlName"/> moves to the next page.
    ''' </summary>
    Public Function NodeAdd(ByVal key As String, ByVal text As String, ByVal formName As String, _
                            ByVal startControlName As String, ByVal endControlName As String, _
                            ByVal style As NodeStyle, ByVal checkState As CheckState, _
                            Optional ByVal parentKey As String = Nothing, Optional ByVal isPage As Boolean = False) As UltraTreeNode
        ' The key is also the node's Name; FindNode matches keys without regard to case, so keys
        ' that differ only in case cannot both be found as parents.
        Dim node As New UltraTreeNode(key, text)
        node.Name = key
        Dim info As New PageInfo()
        info.FormName = formName
        info.StartControlName = startControlName
        info.EndControlName = endControlName
        ' A node marked isPage with no form name counts as a page node, but CreateInstance skips
        ' it, so its Page stays Nothing and Move never stops on it.
        info.IsPage = isPage OrElse Not String.IsNullOrEmpty(formName)
        node.Tag = info
        ' An Override is attached only for a non-default style, so default nodes keep the tree's
        ' own settings.
        If style <> NodeStyle.Default Then
            node.Override = New Override()
            node.Override.NodeStyle = style
        End If
        ' A parent key that matches no node adds the node at the root, with no error raised.
        Dim parent As UltraTreeNode = If(String.IsNullOrEmpty(parentKey), Nothing, FindNode(parentKey))
        If parent Is Nothing Then
            treBase.Nodes.Add(node)
        Else
            parent.Nodes.Add(node)
        End If
        treBase.RefreshNodeStyles()
        ' The check state is set once the node is in the tree; with chkBaseMoveItem checked, Move
        ' and IsLastPage consider only Checked nodes.
        node.CheckedState = checkState
        Return node
    End Function

    ''' <summary>Makes the pages of the nodes, puts them (hidden) in the page area and shows the selected node's page.</summary>
    Public Sub CreateInstance()
        ' Nodes that already have a page or have no form name are skipped, so a second call only
        ' makes pages for nodes added since.
        For Each node As UltraTreeNode In PageNodes()
            Dim info As PageInfo = Me.Info(node)
            If info.Page IsNot Nothing OrElse String.IsNullOrEmpty(info.FormName) Then
                Continue For
            End If
            Dim t As Type = FormController.FindFormType(info.FormName)
            If t Is Nothing Then
                ' Pages made earlier in this loop stay in pnlBaseApp when this is thrown.
                Throw New TypeLoadException(String.Format("The page {0} is not in any loaded assembly.", info.FormName))
            End If
            ' Activator needs a public parameterless constructor, and the DirectCast throws
            ' InvalidCastException if the class is not a TreePageBase2.
            Dim page As TreePageBase2 = DirectCast(Activator.CreateInstance(t), TreePageBase2)
            ' A top-level form cannot be added to another control's Controls collection, so the
            ' page is made a child form first.
            page.TopLevel = False
            page.FormBorderStyle = FormBorderStyle.None
            page.Dock = DockStyle.Fill
            page.Visible = False
            ' The page gets references to this screen and to its node, so the two can find each
            ' other.
            page.TreeBase = Me
            page.PageNode = node
            info.Page = page
            pnlBaseApp.Controls.Add(page)
        Next
        ' The screens select their first node before the pages exist: show its page now.
        If TypeOf treBase.SelectedNode Is UltraTreeNode Then
            ShowPage(DirectCast(treBase.SelectedNode, UltraTreeNode))
        End If
    End Sub

    Private Function FindNode(ByVal key As String) As UltraTreeNode
        ' Searches the whole tree depth-first and returns the first match, or Nothing when no key
        ' matches.
        Return AllNodes(treBase.Nodes).FirstOrDefault(Function(n) String.Equals(n.Key, key, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Pre-order walk: each node, then its whole subtree, then its next sibling. Roots A (children
    ''' A1, A2) and B give A, A1, A2, B, which is the order of PageNodes, Pages and Move.
    ''' </summary>
    Private Shared Iterator Function AllNodes(ByVal nodes As TreeNodesCollection) As IEnumerable(Of UltraTreeNode)
        For i As Integer = 0 To nodes.Count - 1
            Yield nodes(i)
            For Each child As UltraTreeNode In AllNodes(nodes(i).Nodes)
                Yield child
            Next
        Next
    End Function

    ''' <summary>The nodes that have a page, in the order of the tree.</summary>
    Friend Function PageNodes() As List(Of UltraTreeNode)
        Return AllNodes(treBase.Nodes).Where(Function(n) Info(n).IsPage).ToList()
    End Function

    ''' <summary>
    ''' Gives an empty PageInfo to a node that has none (for example one added to treBase directly),
    ''' so callers never get Nothing; such a node has IsPage False and is treated as having no page.
    ''' </summary>
    Friend Function Info(ByVal node As UltraTreeNode) As PageInfo
        Dim i As PageInfo = TryCast(node.Tag, PageInfo)
        If i Is Nothing Then
            i = New PageInfo()
            node.Tag = i
        End If
        Return i
    End Function

#End Region

#Region "moving between pages"

    Private Sub treBase_BeforeSelect(ByVal sender As Object, ByVal e As TreeViewCancelEventArgs) Handles treBase.BeforeSelect
        If m_selecting Then
            Exit Sub
        End If
        Dim node As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
        ' For a node without a page, the selection is cancelled once a page is shown, but allowed
        ' while no page is shown yet. Before CreateInstance no node has a page, which is how a
        ' screen can select its first node early.
        If node Is Nothing OrElse Info(node).Page Is Nothing Then
            e.Cancel = m_currentPage IsNot Nothing OrElse node Is Nothing
            Exit Sub
        End If
        ' Selecting the node of the page already shown does not ask the page.
        If m_currentPage IsNot Nothing AndAlso m_currentPage IsNot Info(node).Page Then
            ' True from PageBeforeSelect keeps the user on the current page.
            If m_currentPage.PageBeforeSelect() Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub treBase_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs) Handles treBase.AfterSelect
        Dim node As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
        If node Is Nothing Then
            Exit Sub
        End If
        ' ShowPage ignores nodes without a page, so a pageless node selected before any page
        ' exists shows nothing.
        ShowPage(node)
    End Sub

    ''' <summary>
    ''' The new page is made visible and brought to the front before the old one is hidden, so the
    ''' page area always has a visible page during the switch.
    ''' </summary>
    Private Sub ShowPage(ByVal node As UltraTreeNode)
        Dim info As PageInfo = Me.Info(node)
        If info.Page Is Nothing OrElse info.Page Is m_currentPage Then
            Exit Sub
        End If
        Dim previous As TreePageBase2 = m_currentPage
        ' Read before the page is made visible, while the focus is still where the user left it.
        Dim treeFocused As Boolean = treBase.Focused
        m_currentPage = info.Page
        m_currentPage.Visible = True
        If treeFocused Then
            treBase.Focus() ' the tree keeps the focus (a page that is shown takes none)
        End If
        m_currentPage.BringToFront()
        If previous IsNot Nothing Then
            previous.Visible = False
        End If
        ' Runs after m_currentPage is set and the old page is hidden, so CurrentPage already
        ' returns this page inside PageAfterSelect.
        m_currentPage.PageAfterSelect()
        ' Focusing the start control comes last, so it wins over the tree focus restored above.
        If Not String.IsNullOrEmpty(info.StartControlName) Then
            treeActiveControl(info.StartControlName)
        End If
    End Sub

    ''' <summary>Gives the focus to the control <paramref name="controlName"/> of the current page.</summary>
    Public Sub treeActiveControl(ByVal controlName As String)
        ' With no page shown, or no control of that name on it, nothing changes.
        If m_currentPage Is Nothing Then
            Exit Sub
        End If
        Dim c As Control = UIUtil.FindControl(m_currentPage, controlName)
        If c IsNot Nothing Then
            m_currentPage.ActiveControl = c
            c.Focus()
        End If
    End Sub

    ''' <summary>Shows the next page (with chkBaseMoveItem checked: the next checked one).</summary>
    Public Overridable Sub MoveNextPage()
        ' The next button calls this overridable method, so a screen can change what Next does
        ' while MoveNext keeps the default step.
        MoveNext()
    End Sub

    ''' <summary>Shows the next page (with chkBaseMoveItem checked: the next checked one).</summary>
    Public Sub MoveNext()
        Move(1)
    End Sub

    ''' <summary>Shows the previous page.</summary>
    Public Sub MovePrevious()
        Move(-1)
    End Sub

    ''' <summary>
    ''' Moves by setting Selected on a node, which goes through treBase_BeforeSelect, so the current
    ''' page can still refuse. Example: pages P1 to P4, P2 shown (index 1), box checked, P3
    ''' unchecked, P4 checked; i = 2 is skipped and P4 is selected.
    ''' </summary>
    Private Sub Move(ByVal direction As Integer)
        Dim nodes As List(Of UltraTreeNode) = PageNodes().Where(Function(n) Info(n).Page IsNot Nothing).ToList()
        ' With no page shown, or the page not found, the index is -1: Move(1) goes to the first
        ' page and Move(-1) does nothing.
        Dim index As Integer = If(m_currentPage Is Nothing, -1, nodes.FindIndex(Function(n) Info(n).Page Is m_currentPage))
        Dim i As Integer = index + direction
        ' Past either end nothing is selected, so Next on the last page and Previous on the first
        ' do nothing.
        While i >= 0 AndAlso i < nodes.Count
            If Not chkBaseMoveItem.Checked OrElse nodes(i).CheckedState = CheckState.Checked Then
                nodes(i).Selected = True
                Exit Sub
            End If
            i += direction
        End While
    End Sub

    ''' <summary>True when <paramref name="page"/> is the last page the next button reaches.</summary>
    Friend Function IsLastPage(ByVal page As TreePageBase2) As Boolean
        ' Applies the same filter as Move. Example: pages P1 to P3 with the box checked and only
        ' P1 and P2 checked gives True for P2, because Next from P2 finds no later checked page.
        Dim nodes As List(Of UltraTreeNode) = PageNodes().Where(Function(n) Info(n).Page IsNot Nothing AndAlso _
                                                                   (Not chkBaseMoveItem.Checked OrElse n.CheckedState = CheckState.Checked)).ToList()
        ' False when there are no pages, so a Nothing page is never counted as last.
        Return nodes.Count > 0 AndAlso Info(nodes(nodes.Count - 1)).Page Is page
    End Function

    Private Sub btnBaseMoveNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBaseMoveNext.Click
        MoveNextPage()
    End Sub

    Private Sub btnBaseMovePrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBaseMovePrevious.Click
        MovePrevious()
    End Sub

#End Region

#Region "function keys"

    ''' <summary>
    ''' The screen's event fires first, then the current page's handler, unless that page is
    ''' disposed. Any number reaches the page, but only 1 to 12 raise one of this screen's events.
    ''' </summary>
    Private Sub OnKey(ByVal shift As Boolean, ByVal number As Integer)
        If shift Then
            Select Case number
                Case 1 : RaiseEvent SF1KeyDown()
                Case 2 : RaiseEvent SF2KeyDown()
                Case 3 : RaiseEvent SF3KeyDown()
                Case 4 : RaiseEvent SF4KeyDown()
                Case 5 : RaiseEvent SF5KeyDown()
                Case 6 : RaiseEvent SF6KeyDown()
                Case 7 : RaiseEvent SF7KeyDown()
                Case 8 : RaiseEvent SF8KeyDown()
                Case 9 : RaiseEvent SF9KeyDown()
                Case 10 : RaiseEvent SF10KeyDown()
                Case 11 : RaiseEvent SF11KeyDown()
                Case 12 : RaiseEvent SF12KeyDown()
            End Select
        Else
            Select Case number
                Case 1 : RaiseEvent F1KeyDown()
                Case 2 : RaiseEvent F2KeyDown()
                Case 3 : RaiseEvent F3KeyDown()
                Case 4 : RaiseEvent F4KeyDown()
                Case 5 : RaiseEvent F5KeyDown()
                Case 6 : RaiseEvent F6KeyDown()
                Case 7 : RaiseEvent F7KeyDown()
                Case 8 : RaiseEvent F8KeyDown()
                Case 9 : RaiseEvent F9KeyDown()
                Case 10 : RaiseEvent F10KeyDown()
                Case 11 : RaiseEvent F11KeyDown()
                Case 12 : RaiseEvent F12KeyDown()
            End Select
        End If
        If m_currentPage IsNot Nothing AndAlso Not m_currentPage.IsDisposed Then
            m_currentPage.RaiseFunctionKey(shift, number)
        End If
    End Sub

    ''' <summary>
    ''' Each function bar event is mapped to OnKey with its key number; Shift is False for these
    ''' twelve.
    ''' </summary>
    Private Sub uclBaseFunction_F1KeyDown() Handles uclBaseFunction.F1KeyDown
        OnKey(False, 1)
    End Sub
    Private Sub uclBaseFunction_F2KeyDown() Handles uclBaseFunction.F2KeyDown
        OnKey(False, 2)
    End Sub
    Private Sub uclBaseFunction_F3KeyDown() Handles uclBaseFunction.F3KeyDown
        OnKey(False, 3)
    End Sub
    Private Sub uclBaseFunction_F4KeyDown() Handles uclBaseFunction.F4KeyDown
        OnKey(False, 4)
    End Sub
    Private Sub uclBaseFunction_F5KeyDown() Handles uclBaseFunction.F5KeyDown
        OnKey(False, 5)
    End Sub
    Private Sub uclBaseFunction_F6KeyDown() Handles uclBaseFunction.F6KeyDown
        OnKey(False, 6)
    End Sub
    Private Sub uclBaseFunction_F7KeyDown() Handles uclBaseFunction.F7KeyDown
        OnKey(False, 7)
    End Sub
    Private Sub uclBaseFunction_F8KeyDown() Handles uclBaseFunction.F8KeyDown
        OnKey(False, 8)
    End Sub
    Private Sub uclBaseFunction_F9KeyDown() Handles uclBaseFunction.F9KeyDown
        OnKey(False, 9)
    End Sub
    Private Sub uclBaseFunction_F10KeyDown() Handles uclBaseFunction.F10KeyDown
        OnKey(False, 10)
    End Sub
    Private Sub uclBaseFunction_F11KeyDown() Handles uclBaseFunction.F11KeyDown
        OnKey(False, 11)
    End Sub
    Private Sub uclBaseFunction_F12KeyDown() Handles uclBaseFunction.F12KeyDown
        OnKey(False, 12)
    End Sub
    ''' <summary>
    ''' The Shift variants pass True, so OnKey raises the SF events.
    ''' </summary>
    Private Sub uclBaseFunction_SF1KeyDown() Handles uclBaseFunction.SF1KeyDown
        OnKey(True, 1)
    End Sub
    Private Sub uclBaseFunction_SF2KeyDown() Handles uclBaseFunction.SF2KeyDown
        OnKey(True, 2)
    End Sub
    Private Sub uclBaseFunction_SF3KeyDown() Handles uclBaseFunction.SF3KeyDown
        OnKey(True, 3)
    End Sub
    Private Sub uclBaseFunction_SF4KeyDown() Handles uclBaseFunction.SF4KeyDown
        OnKey(True, 4)
    End Sub
    Private Sub uclBaseFunction_SF5KeyDown() Handles uclBaseFunction.SF5KeyDown
        OnKey(True, 5)
    End Sub
    Private Sub uclBaseFunction_SF6KeyDown() Handles uclBaseFunction.SF6KeyDown
        OnKey(True, 6)
    End Sub
    Private Sub uclBaseFunction_SF7KeyDown() Handles uclBaseFunction.SF7KeyDown
        OnKey(True, 7)
    End Sub
    Private Sub uclBaseFunction_SF8KeyDown() Handles uclBaseFunction.SF8KeyDown
        OnKey(True, 8)
    End Sub
    Private Sub uclBaseFunction_SF9KeyDown() Handles uclBaseFunction.SF9KeyDown
        OnKey(True, 9)
    End Sub
    Private Sub uclBaseFunction_SF10KeyDown() Handles uclBaseFunction.SF10KeyDown
        OnKey(True, 10)
    End Sub
    Private Sub uclBaseFunction_SF11KeyDown() Handles uclBaseFunction.SF11KeyDown
        OnKey(True, 11)
    End Sub
    Private Sub uclBaseFunction_SF12KeyDown() Handles uclBaseFunction.SF12KeyDown
        OnKey(True, 12)
    End Sub

#End Region

End Class

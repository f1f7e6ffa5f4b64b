' Stand-in for Infragistics NetAdvantage WinForms (Infragistics.Win.UltraWinTree), which cannot be
' had here: UltraTree on the Windows Forms TreeView. Nodes are found by index or by key, can be
' selected and checked; an option-button node unchecks its checked siblings.

Namespace Infragistics.Win.UltraWinTree

    Public Enum NodeStyle
        [Default] = 0
        Standard = 1
        CheckBox = 2
        OptionButton = 3
        OptionTree = 4
    End Enum

    Public Enum SelectType
        [Default] = 0
        None = 1
        [Single] = 2
        Extended = 3
    End Enum

    ''' <summary>Settings that apply to the nodes of a tree or of a node.</summary>
    Public Class Override
        ''' <summary>
        ''' Never read here, so the tree keeps one selected node as a TreeView does, unlike the
        ''' library, whose Extended selection allows several.
        ''' </summary>
        Public Property SelectionType As SelectType = SelectType.Default
        Public Property NodeStyle As NodeStyle = NodeStyle.Default
    End Class

    ''' <summary>The child nodes of a tree or a node, by index or by key.</summary>
    Public Class TreeNodesCollection
        Implements IEnumerable(Of UltraTreeNode)

        Private ReadOnly m_nodes As TreeNodeCollection

        Friend Sub New(ByVal nodes As TreeNodeCollection)
            m_nodes = nodes
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UltraTreeNode
            Get
                Return DirectCast(m_nodes(index), UltraTreeNode)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal key As String) As UltraTreeNode
            Get
                Dim found As TreeNode() = m_nodes.Find(key, False)
                If found.Length = 0 Then Return Nothing
                Return DirectCast(found(0), UltraTreeNode)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return m_nodes.Count
            End Get
        End Property

        Public Function Add(ByVal key As String, ByVal text As String) As UltraTreeNode
            Dim n As New UltraTreeNode(key, text)
            m_nodes.Add(n)
            Return n
        End Function

        Public Function Add(ByVal node As UltraTreeNode) As UltraTreeNode
            m_nodes.Add(node)
            Return node
        End Function

        Public Sub Remove(ByVal node As UltraTreeNode)
            m_nodes.Remove(node)
        End Sub

        Public Sub Clear()
            m_nodes.Clear()
        End Sub

        Public Function Exists(ByVal key As String) As Boolean
            Return m_nodes.Find(key, False).Length > 0
        End Function

        Public Function GetEnumerator() As IEnumerator(Of UltraTreeNode) Implements IEnumerable(Of UltraTreeNode).GetEnumerator
            Return m_nodes.Cast(Of UltraTreeNode)().GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class UltraTreeNode
        Inherits TreeNode

        Private m_override As New Override()

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal key As String, ByVal text As String)
            MyBase.New(text)
            Name = key
        End Sub

        Public Property Key As String
            Get
                Return Name
            End Get
            Set(ByVal value As String)
                Name = value
            End Set
        End Property

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        Public Shadows ReadOnly Property Parent As UltraTreeNode
            Get
                Return TryCast(MyBase.Parent, UltraTreeNode)
            End Get
        End Property

        Public Property Override As Override
            Get
                Return m_override
            End Get
            Set(ByVal value As Override)
                m_override = If(value, New Override())
            End Set
        End Property

        ''' <summary>The style that applies: the node's own, else the tree's.</summary>
        Public ReadOnly Property NodeStyleResolved As NodeStyle
            Get
                If m_override.NodeStyle <> NodeStyle.Default Then Return m_override.NodeStyle
                Dim t As UltraTree = TryCast(TreeView, UltraTree)
                If t IsNot Nothing Then Return t.Override.NodeStyle
                Return NodeStyle.Standard
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return TreeView IsNot Nothing AndAlso TreeView.SelectedNode Is Me
            End Get
            Set(ByVal value As Boolean)
                If TreeView Is Nothing Then Return
                If value Then
                    TreeView.SelectedNode = Me
                ElseIf TreeView.SelectedNode Is Me Then
                    TreeView.SelectedNode = Nothing
                End If
            End Set
        End Property

        Public Property Expanded As Boolean
            Get
                Return IsExpanded
            End Get
            Set(ByVal value As Boolean)
                If value Then Expand() Else Collapse()
            End Set
        End Property

        Public Property CheckedState As CheckState
            Get
                ' Indeterminate reads and sets as Unchecked here, while the library keeps a third
                ' check state.
                Return If(Checked, CheckState.Checked, CheckState.Unchecked)
            End Get
            Set(ByVal value As CheckState)
                Checked = (value = CheckState.Checked)
            End Set
        End Property
    End Class

    Public Class UltraTree
        Inherits TreeView
        Implements ISupportInitialize

        Private m_override As New Override()
        Private m_checking As Boolean

        Public Sub New()
            MyBase.New()
            HideSelection = False
        End Sub

        Public Shadows ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return New TreeNodesCollection(MyBase.Nodes)
            End Get
        End Property

        Public Property Override As Override
            Get
                Return m_override
            End Get
            Set(ByVal value As Override)
                m_override = If(value, New Override())
                ' TreeView shows a check box on every node or on none, so option buttons draw as
                ' check boxes and OptionTree gets none, unlike the library, which styles each node
                ' on its own.
                CheckBoxes = m_override.NodeStyle = NodeStyle.CheckBox OrElse m_override.NodeStyle = NodeStyle.OptionButton
            End Set
        End Property

        Public Property ActiveNode As UltraTreeNode
            Get
                ' ActiveNode is simply the selected node here, while in the library the active
                ' node need not be selected.
                Return TryCast(SelectedNode, UltraTreeNode)
            End Get
            Set(ByVal value As UltraTreeNode)
                SelectedNode = value
            End Set
        End Property

        ''' <summary>Shows check boxes when any node needs one.</summary>
        Public Sub RefreshNodeStyles()
            CheckBoxes = AllNodes(MyBase.Nodes).Any(Function(n) n.NodeStyleResolved = NodeStyle.CheckBox OrElse n.NodeStyleResolved = NodeStyle.OptionButton)
        End Sub

        Private Shared Iterator Function AllNodes(ByVal nodes As TreeNodeCollection) As IEnumerable(Of UltraTreeNode)
            For Each n As TreeNode In nodes
                Dim u As UltraTreeNode = TryCast(n, UltraTreeNode)
                If u IsNot Nothing Then Yield u
                For Each c As UltraTreeNode In AllNodes(n.Nodes)
                    Yield c
                Next
            Next
        End Function

        Protected Overrides Sub OnAfterCheck(ByVal e As TreeViewEventArgs)
            Dim n As UltraTreeNode = TryCast(e.Node, UltraTreeNode)
            If Not m_checking AndAlso n IsNot Nothing AndAlso n.Checked AndAlso n.NodeStyleResolved = NodeStyle.OptionButton Then
                m_checking = True
                Try
                    Dim siblings As TreeNodeCollection = If(n.Parent Is Nothing, MyBase.Nodes, DirectCast(n.Parent, TreeNode).Nodes)
                    For Each s As TreeNode In siblings
                        If s IsNot n AndAlso s.Checked Then s.Checked = False
                    Next
                Finally
                    m_checking = False
                End Try
            End If
            MyBase.OnAfterCheck(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            BeginUpdate()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            EndUpdate()
        End Sub
    End Class

End Namespace

Imports System.Reflection

''' <summary>
''' Opens, replaces and closes the screens of the program and keeps them as a tree: each
''' screen is a node under the screen that opened it. A screen is named by its class name (the
''' menu buttons' Tag), and its class is looked up in the loaded assemblies, then in the screen
''' assemblies (*.UI.dll) of the installation's program folder (PathInfo.GetUIAssemblyPath).
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class FormController

    ''' <summary>One open screen and the screens it opened.</summary>
    Public Class FormNode
        Private ReadOnly m_form As FormBase
        Private ReadOnly m_children As New List(Of FormNode)
        Friend ParentNode As FormNode

        Friend Sub New(ByVal form As FormBase)
            m_form = form
        End Sub

        Public ReadOnly Property Form As FormBase
            Get
                Return m_form
            End Get
        End Property

        Public ReadOnly Property Children As List(Of FormNode)
            Get
                Return m_children
            End Get
        End Property
    End Class

    Private Shared ReadOnly s_instance As New FormController()
    Private m_root As FormNode

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance As FormController
        Get
            Return s_instance
        End Get
    End Property

    ''' <summary>The first screen (the menu); Nothing before a screen was opened.</summary>
    Public ReadOnly Property RootNode As FormNode
        Get
            Return m_root
        End Get
    End Property

#Region "opening"

    ''' <summary>
    ''' Opens the screen of class <paramref name="formName"/> as a child of
    ''' <paramref name="parent"/>; a screen of that class that is already open under the same
    ''' parent is brought to the front instead.
    ''' </summary>
    Public Function Open(ByVal formName As String, Optional ByVal parent As Object = Nothing, Optional ByVal holder As DataHolder = Nothing) As FormBase
        Dim parentForm As FormBase = TryCast(parent, FormBase)
        Dim parentNode As FormNode = FindNode(parentForm)
        If parentNode IsNot Nothing Then
            For Each child As FormNode In parentNode.Children
                If String.Equals(child.Form.GetType().Name, formName, StringComparison.OrdinalIgnoreCase) AndAlso Not child.Form.IsDisposed Then
                    child.Form.Activate()
                    Return child.Form
                End If
            Next
        End If
        Return Open(CreateForm(formName), parent, holder)
    End Function

    ''' <summary>Opens <paramref name="form"/> as a child of <paramref name="parent"/>.</summary>
    Public Function Open(ByVal form As FormBase, Optional ByVal parent As Object = Nothing, Optional ByVal holder As DataHolder = Nothing) As FormBase
        Register(form, TryCast(parent, FormBase), holder)
        form.Show()
        Return form
    End Function

    ''' <summary>Opens the screen of class <paramref name="formName"/> as a further child of <paramref name="parent"/>, also when one is open.</summary>
    Public Function OpenAppend(ByVal formName As String, Optional ByVal parent As Object = Nothing, Optional ByVal holder As DataHolder = Nothing) As FormBase
        Return Open(CreateForm(formName), parent, holder)
    End Function

    ''' <summary>
    ''' Opens the screen of class <paramref name="formName"/> in the place of
    ''' <paramref name="current"/>: the new screen takes the user context and the place in the
    ''' tree of the current one, which closes.
    ''' </summary>
    Public Function OpenReplace(ByVal formName As String, ByVal current As FormBase, Optional ByVal holder As DataHolder = Nothing) As FormBase
        Dim form As FormBase = CreateForm(formName)
        Dim currentNode As FormNode = FindNode(current)
        Dim parentForm As FormBase = If(currentNode IsNot Nothing AndAlso currentNode.ParentNode IsNot Nothing, currentNode.ParentNode.Form, Nothing)
        If current IsNot Nothing AndAlso form.UserContext Is Nothing Then
            form.UserContext = current.UserContext
        End If
        If currentNode IsNot Nothing AndAlso currentNode Is m_root Then
            ' The first screen is replaced: the new one becomes the first, not a child that closes with it.
            m_root = Nothing
        End If
        Register(form, parentForm, holder)
        form.Show()
        If current IsNot Nothing Then
            current.IsSilentClose = True
            current.CloseMe()
        End If
        Return form
    End Function

    ''' <summary>Shows <paramref name="form"/> as a modal child of <paramref name="parent"/> and returns its result.</summary>
    Public Function ShowDialog(ByVal form As FormBase, Optional ByVal parent As Object = Nothing, Optional ByVal holder As DataHolder = Nothing) As DialogResult
        Register(form, TryCast(parent, FormBase), holder)
        form.IsModalDialog = True
        Dim owner As IWin32Window = TryCast(parent, Control)
        If owner IsNot Nothing AndAlso DirectCast(owner, Control).IsHandleCreated AndAlso DirectCast(owner, Control).Visible Then
            Return form.ShowDialog(owner)
        End If
        Return form.ShowDialog()
    End Function

    ''' <summary>Makes a screen of class <paramref name="formName"/> (the class name, with or without its namespace).</summary>
    Public Function CreateForm(ByVal formName As String) As FormBase
        Dim t As Type = FindFormType(formName)
        If t Is Nothing Then
            ' A screen of another subsystem: its assembly (*.UI.dll) is in the installation's program folder.
            Dim folder As String = PathInfo.GetUIAssemblyPath(False)
            If IO.Directory.Exists(folder) Then
                For Each dll As String In IO.Directory.GetFiles(folder, "*.UI.dll")
                    Assembly.LoadFrom(dll)
                Next
                t = FindFormType(formName)
            End If
        End If
        If t Is Nothing Then
            Throw New TypeLoadException(String.Format("The screen {0} is not in any loaded assembly.", formName))
        End If
        Return DirectCast(Activator.CreateInstance(t), FormBase)
    End Function

    ''' <summary>The screen class named <paramref name="formName"/> in the loaded assemblies.</summary>
    Public Shared Function FindFormType(ByVal formName As String) As Type
        If String.IsNullOrEmpty(formName) Then
            Return Nothing
        End If
        For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
            If asm.IsDynamic Then
                Continue For
            End If
            Dim t As Type = asm.GetType(formName, False, True)
            If t IsNot Nothing AndAlso GetType(Form).IsAssignableFrom(t) Then
                Return t
            End If
            Dim types() As Type
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types.Where(Function(x) x IsNot Nothing).ToArray()
            End Try
            For Each candidate As Type In types
                If String.Equals(candidate.Name, formName, StringComparison.OrdinalIgnoreCase) AndAlso GetType(Form).IsAssignableFrom(candidate) _
                    AndAlso Not candidate.IsAbstract Then
                    Return candidate
                End If
            Next
        Next
        Return Nothing
    End Function

    Private Sub Register(ByVal form As FormBase, ByVal parent As FormBase, ByVal holder As DataHolder)
        If holder IsNot Nothing Then
            form.DataHolder = holder
        End If
        If parent IsNot Nothing AndAlso form.UserContext Is Nothing Then
            form.UserContext = parent.UserContext
        End If
        If FindNode(form) IsNot Nothing Then
            Exit Sub
        End If
        Dim node As New FormNode(form)
        Dim parentNode As FormNode = FindNode(parent)
        If parentNode Is Nothing AndAlso parent IsNot Nothing Then
            parentNode = New FormNode(parent)
            If m_root Is Nothing Then
                m_root = parentNode
            End If
        End If
        If parentNode Is Nothing Then
            If m_root Is Nothing OrElse m_root.Form.IsDisposed Then
                m_root = node
            Else
                node.ParentNode = m_root
                m_root.Children.Add(node)
            End If
        Else
            node.ParentNode = parentNode
            parentNode.Children.Add(node)
        End If
        AddHandler form.FormClosed, AddressOf OnFormClosed
    End Sub

#End Region

#Region "finding"

    ''' <summary>The screen that opened <paramref name="form"/> (Nothing for the first screen).</summary>
    Public Function FindParentForm(ByVal form As FormBase) As FormBase
        Dim node As FormNode = FindNode(form)
        If node Is Nothing OrElse node.ParentNode Is Nothing Then
            Return Nothing
        End If
        Return node.ParentNode.Form
    End Function

    ''' <summary>The screens under <paramref name="form"/>, itself first, then its children depth first.</summary>
    Public Function GetFormNodeArray(ByVal form As FormBase) As ArrayList
        Dim list As New ArrayList()
        Dim node As FormNode = FindNode(form)
        If node IsNot Nothing Then
            Collect(node, list)
        End If
        Return list
    End Function

    Private Shared Sub Collect(ByVal node As FormNode, ByVal list As ArrayList)
        list.Add(node.Form)
        For Each child As FormNode In node.Children.ToArray()
            Collect(child, list)
        Next
    End Sub

    Private Function FindNode(ByVal form As FormBase) As FormNode
        If form Is Nothing OrElse m_root Is Nothing Then
            Return Nothing
        End If
        Return FindNode(m_root, form)
    End Function

    Private Shared Function FindNode(ByVal node As FormNode, ByVal form As FormBase) As FormNode
        If node.Form Is form Then
            Return node
        End If
        For Each child As FormNode In node.Children
            Dim found As FormNode = FindNode(child, form)
            If found IsNot Nothing Then
                Return found
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "user context"

    ''' <summary>
    ''' A copy of a user context (of its own class, with copies of its user and client) that a
    ''' child screen may change without touching its parent's.
    ''' </summary>
    Public Function Copy2NewUserContext(ByVal source As UserContextData) As UserContextData
        If source Is Nothing Then
            Return Nothing
        End If
        Dim copy As UserContextData = DirectCast(MemberwiseCopy(source), UserContextData)
        copy.User = DirectCast(MemberwiseCopy(source.User), UserData)
        copy.Komonsaki = DirectCast(MemberwiseCopy(source.Komonsaki), KomonsakiSelectData)
        Return copy
    End Function

    Private Shared ReadOnly s_memberwiseClone As MethodInfo = GetType(Object).GetMethod("MemberwiseClone", BindingFlags.NonPublic Or BindingFlags.Instance)

    Private Shared Function MemberwiseCopy(ByVal source As Object) As Object
        If source Is Nothing Then
            Return Nothing
        End If
        Return s_memberwiseClone.Invoke(source, Nothing)
    End Function

#End Region

#Region "closing"

    ''' <summary>Closes every screen under the first one (the menu stays open).</summary>
    Public Sub AllClose()
        If m_root Is Nothing Then
            Exit Sub
        End If
        For Each child As FormNode In m_root.Children.ToArray()
            CloseTree(child)
        Next
    End Sub

    ''' <summary>Closes <paramref name="form"/> and the screens it opened, the deepest first.</summary>
    Public Sub Close(ByVal form As FormBase)
        Dim node As FormNode = FindNode(form)
        If node Is Nothing Then
            If Not form.IsDisposed Then
                form.Close()
            End If
            Exit Sub
        End If
        CloseTree(node)
    End Sub

    Private Sub CloseTree(ByVal node As FormNode)
        For Each child As FormNode In node.Children.ToArray()
            CloseTree(child)
        Next
        Dim form As FormBase = node.Form
        If form.IsDisposed OrElse Not form.IsHandleCreated Then
            ' A screen that was never shown raises no FormClosed.
            Remove(node)
            Exit Sub
        End If
        If form.Modal Then
            form.DialogResult = DialogResult.Cancel
        End If
        ' FormClosed takes the screen out of the tree and tells its parent; a Closing handler
        ' that cancels keeps it open and in the tree.
        form.Close()
    End Sub

    Private Sub OnFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        Dim form As FormBase = DirectCast(sender, FormBase)
        RemoveHandler form.FormClosed, AddressOf OnFormClosed
        Dim node As FormNode = FindNode(form)
        If node Is Nothing Then
            Exit Sub
        End If
        For Each child As FormNode In node.Children.ToArray()
            CloseTree(child)
        Next
        Remove(node)
        If node.ParentNode IsNot Nothing AndAlso Not node.ParentNode.Form.IsDisposed Then
            node.ParentNode.Form.ChildFormClosed(form.Name)
        End If
    End Sub

    Private Sub Remove(ByVal node As FormNode)
        If node.ParentNode IsNot Nothing Then
            node.ParentNode.Children.Remove(node)
        ElseIf node Is m_root Then
            m_root = Nothing
        End If
    End Sub

#End Region

End Class

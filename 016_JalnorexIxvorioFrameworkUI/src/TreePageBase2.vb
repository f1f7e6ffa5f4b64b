Imports Infragistics.Win.UltraWinTree

''' <summary>
''' Base of a page of a TreeInputBase2 screen. The screen asks the page before it is left
''' (PageBeforeSelect: True keeps the user on it) and tells it when it is shown
''' (PageAfterSelect); PageCheck and PageSave are the page's check and save. The function keys of
''' the screen reach the page as its F-key events.
''' </summary>
<ClassVersion("1.0.0")>
Public Class TreePageBase2
    Inherits FormBase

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

    Protected WithEvents btnAffirmation As JalnorexButton

    Private m_treeBase As TreeInputBase2

    Public Sub New()
        btnAffirmation = New JalnorexButton()
        Me.SuspendLayout()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.Size = New Size(854, 598)
        btnAffirmation.Name = "btnAffirmation"
        btnAffirmation.Text = "確認"
        btnAffirmation.Size = New Size(88, 32)
        btnAffirmation.Location = New Point(740, 547)
        btnAffirmation.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        btnAffirmation.TabIndex = 100
        Me.Controls.Add(btnAffirmation)
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>The screen the page belongs to.</summary>
    Public Property TreeBase As TreeInputBase2
        Get
            If m_treeBase Is Nothing Then
                Return TryCast(Me.ParentForm, TreeInputBase2)
            End If
            Return m_treeBase
        End Get
        Friend Set(ByVal value As TreeInputBase2)
            m_treeBase = value
        End Set
    End Property

    ''' <summary>The tree of pages of the screen.</summary>
    Public ReadOnly Property TreeControler As UltraTree
        Get
            If TreeBase Is Nothing Then
                Return Nothing
            End If
            Return TreeBase.TreeControl
        End Get
    End Property

    ''' <summary>The page's node in the tree.</summary>
    Public Property PageNode As UltraTreeNode

    ''' <summary>True when this is the last page the next button reaches.</summary>
    Public ReadOnly Property IsLastPage As Boolean
        Get
            Return TreeBase IsNot Nothing AndAlso TreeBase.IsLastPage(Me)
        End Get
    End Property

    ''' <summary>
    ''' A page shown inside its screen takes no focus, as on Windows (Mono's Form gives a form that is
    ''' made visible the focus, its first field when none is active, whose Enter then ran before the
    ''' page had loaded its data in PageAfterSelect): the page's 確認 button stands in for the field.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        If value AndAlso Not TopLevel AndAlso ActiveControl Is Nothing Then
            ActiveControl = btnAffirmation
        End If
        MyBase.SetVisibleCore(value)
    End Sub

    ''' <summary>Called before the page is left: True keeps the user on the page.</summary>
    Protected Friend Overridable Function PageBeforeSelect() As Boolean
        Return False
    End Function

    ''' <summary>Called when the page is shown.</summary>
    Protected Friend Overridable Sub PageAfterSelect()
    End Sub

    ''' <summary>Checks the page's input: True when an error was found.</summary>
    Protected Friend Overridable Function PageCheck() As Boolean
        Return False
    End Function

    ''' <summary>Keeps the page's input: True when it was kept.</summary>
    Protected Friend Overridable Function PageSave() As Boolean
        Return True
    End Function

    ''' <summary>Raises the page's event of a function key.</summary>
    Friend Sub RaiseFunctionKey(ByVal shift As Boolean, ByVal number As Integer)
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
    End Sub

End Class

' Stand-in for Infragistics NetAdvantage WinForms (Infragistics.Win.UltraWinTabControl), which cannot
' be had here: UltraTabControl draws its own row of tabs and shows the page of the selected tab;
' the controls of the shared page are shown on every tab. Left/Right (and the other key mappings)
' move between tabs.

Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTabControl

    Public Enum ViewStyle
        [Default] = 0
        Standard = 1
        Office2003 = 2
        VisualStudio2005 = 3
    End Enum

    Public Enum UltraTabControlAction
        SelectNextTab = 0
        SelectPreviousTab = 1
        SelectFirstTab = 2
        SelectLastTab = 3
        ActivateSelectedTab = 4
    End Enum

    Public Class UltraTabControlKeyActionMapping
        Public Sub New(ByVal keyCode As Keys, ByVal actionCode As UltraTabControlAction)
            Me.KeyCode = keyCode
            Me.ActionCode = actionCode
        End Sub
        Public Property KeyCode As Keys
        Public Property ActionCode As UltraTabControlAction
    End Class

    Public Class UltraTabControlKeyActionMappings
        Inherits List(Of UltraTabControlKeyActionMapping)
        Public Overloads Sub Remove(ByVal index As Integer)
            RemoveAt(index)
        End Sub
    End Class

    Public Class UltraTab
        Private m_page As UltraTabPageControl
        Private m_text As String = ""
        Private m_visible As Boolean = True
        Friend Owner As UltraTabControl

        Public Sub New()
        End Sub

        Public Sub New(ByVal key As String, ByVal text As String)
            Me.Key = key
            m_text = text
        End Sub

        Public Property Key As String
        Public Property Tag As Object
        Public Property Appearance As AppearanceBase
        Public Property FixedWidth As Integer

        Public Property Text As String
            Get
                Return m_text
            End Get
            Set(ByVal value As String)
                m_text = If(value, "")
                Owner?.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_visible
            End Get
            Set(ByVal value As Boolean)
                m_visible = value
                Owner?.TabsChanged()
            End Set
        End Property

        Public Property TabPage As UltraTabPageControl
            Get
                Return m_page
            End Get
            Set(ByVal value As UltraTabPageControl)
                m_page = value
                If value IsNot Nothing Then value.Tab = Me
                Owner?.TabsChanged()
            End Set
        End Property

        Public ReadOnly Property Index As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.Tabs.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property TabControl As UltraTabControl
            Get
                Return Owner
            End Get
        End Property
    End Class

    Public Class UltraTabsCollection
        Inherits Collections.ObjectModel.Collection(Of UltraTab)
        Private ReadOnly m_owner As UltraTabControl
        Friend Sub New(ByVal owner As UltraTabControl)
            m_owner = owner
        End Sub
        Public Sub AddRange(ByVal tabs As UltraTab())
            For Each t As UltraTab In tabs
                Add(t)
            Next
        End Sub
        Public Overloads Function Add(ByVal key As String, ByVal text As String) As UltraTab
            Dim t As New UltraTab(key, text)
            Add(t)
            Return t
        End Function
        Default Public Overloads ReadOnly Property Item(ByVal key As String) As UltraTab
            Get
                Return Me.FirstOrDefault(Function(t) t.Key = key)
            End Get
        End Property
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As UltraTab)
            item.Owner = m_owner
            MyBase.InsertItem(index, item)
            m_owner.TabsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            m_owner.TabsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            m_owner.TabsChanged()
        End Sub
    End Class

    Public Class UltraTabPageControl
        Inherits Panel
        Public Property Tab As UltraTab
    End Class

    Public Class UltraTabSharedControlsPage
        Inherits Panel
    End Class

    Public Class SelectedTabChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal previousSelectedTab As UltraTab, ByVal tab As UltraTab)
            Me.PreviousSelectedTab = previousSelectedTab
            Me.Tab = tab
        End Sub
        Public ReadOnly Property PreviousSelectedTab As UltraTab
        Public ReadOnly Property Tab As UltraTab
    End Class

    Public Delegate Sub SelectedTabChangedEventHandler(ByVal sender As Object, ByVal e As SelectedTabChangedEventArgs)

    Public Class UltraTabControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly m_tabs As UltraTabsCollection
        Private ReadOnly m_mappings As New UltraTabControlKeyActionMappings()
        Private m_selected As UltraTab
        Private m_shared As UltraTabSharedControlsPage
        Private Const HeaderHeight As Integer = 22

        Public Event SelectedTabChanged As SelectedTabChangedEventHandler

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or
                     ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.ContainerControl, True)
            m_tabs = New UltraTabsCollection(Me)
            m_mappings.Add(New UltraTabControlKeyActionMapping(Keys.Right, UltraTabControlAction.SelectNextTab))
            m_mappings.Add(New UltraTabControlKeyActionMapping(Keys.Left, UltraTabControlAction.SelectPreviousTab))
            m_mappings.Add(New UltraTabControlKeyActionMapping(Keys.Home, UltraTabControlAction.SelectFirstTab))
            m_mappings.Add(New UltraTabControlKeyActionMapping(Keys.End, UltraTabControlAction.SelectLastTab))
            m_mappings.Add(New UltraTabControlKeyActionMapping(Keys.Return, UltraTabControlAction.ActivateSelectedTab))
        End Sub

        Public ReadOnly Property Tabs As UltraTabsCollection
            Get
                Return m_tabs
            End Get
        End Property

        Public ReadOnly Property KeyActionMappings As UltraTabControlKeyActionMappings
            Get
                Return m_mappings
            End Get
        End Property

        ''' <summary>
        ''' Appearance and ViewStyle below are stored only and painting never reads them, so the
        ''' stub draws the same plain tabs whatever they hold, while the library restyles the
        ''' control with them.
        ''' </summary>
        Public Property Appearance As AppearanceBase
        Public Property ActiveTabAppearance As AppearanceBase
        Public Property ViewStyle As ViewStyle = ViewStyle.Default

        Public Property SharedControlsPage As UltraTabSharedControlsPage
            Get
                Return m_shared
            End Get
            Set(ByVal value As UltraTabSharedControlsPage)
                m_shared = value
                If value IsNot Nothing Then value.Visible = False
                ShowSelected()
            End Set
        End Property

        ''' <summary>
        ''' The change cannot be cancelled here: the stub raises only SelectedTabChanged, while the
        ''' library first raises a cancellable SelectedTabChanging.
        ''' </summary>
        Public Property SelectedTab As UltraTab
            Get
                Return m_selected
            End Get
            Set(ByVal value As UltraTab)
                If value Is m_selected Then Return
                Dim previous As UltraTab = m_selected
                m_selected = value
                ShowSelected()
                Invalidate()
                OnSelectedTabChanged(New SelectedTabChangedEventArgs(previous, value))
            End Set
        End Property

        ''' <summary>
        ''' ActiveTab is the same tab as SelectedTab here, while in the library the active tab, the
        ''' one with focus, can differ from the one whose page is shown.
        ''' </summary>
        Public Property ActiveTab As UltraTab
            Get
                Return m_selected
            End Get
            Set(ByVal value As UltraTab)
                SelectedTab = value
            End Set
        End Property

        Protected Overridable Sub OnSelectedTabChanged(ByVal e As SelectedTabChangedEventArgs)
            RaiseEvent SelectedTabChanged(Me, e)
        End Sub

        Friend Sub TabsChanged()
            If m_selected Is Nothing OrElse Not m_tabs.Contains(m_selected) OrElse Not m_selected.Visible Then
                Dim first As UltraTab = m_tabs.FirstOrDefault(Function(t) t.Visible)
                If first IsNot Nothing Then
                    SelectedTab = first
                    Return
                End If
            End If
            ShowSelected()
            Invalidate()
        End Sub

        ''' <summary>Shows the page of the selected tab and moves the shared controls onto it.</summary>
        Private Sub ShowSelected()
            For Each t As UltraTab In m_tabs
                If t.TabPage IsNot Nothing Then
                    t.TabPage.Bounds = PageBounds
                    t.TabPage.Visible = t Is m_selected
                End If
            Next
            ' Unlike the library, where shared controls stay children of the shared page, the stub
            ' moves them into the selected tab's page, putting the shared page into an empty Tag
            ' so it can find them again on the next switch.
            If m_shared IsNot Nothing AndAlso m_selected IsNot Nothing AndAlso m_selected.TabPage IsNot Nothing Then
                Dim page As UltraTabPageControl = m_selected.TabPage
                For Each t As UltraTab In m_tabs
                    If t.TabPage IsNot Nothing AndAlso t.TabPage IsNot page Then
                        For Each c As Control In t.TabPage.Controls.Cast(Of Control)().Where(Function(x) Object.Equals(x.Tag, m_shared)).ToList()
                            page.Controls.Add(c)
                        Next
                    End If
                Next
                For Each c As Control In m_shared.Controls.Cast(Of Control)().ToList()
                    c.Tag = If(c.Tag, m_shared)
                    page.Controls.Add(c)
                    c.BringToFront()
                Next
            End If
        End Sub

        Private ReadOnly Property PageBounds As Rectangle
            Get
                Return New Rectangle(1, HeaderHeight + 1, Math.Max(0, Width - 2), Math.Max(0, Height - HeaderHeight - 2))
            End Get
        End Property

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            ShowSelected()
        End Sub

        Private Function TabRects() As List(Of (Tab As UltraTab, Rect As Rectangle))
            Dim list As New List(Of (UltraTab, Rectangle))
            Dim x As Integer = 2
            For Each t As UltraTab In m_tabs
                If Not t.Visible Then Continue For
                Dim w As Integer = If(t.FixedWidth > 0, t.FixedWidth, TextRenderer.MeasureText(t.Text, Font).Width + 16)
                list.Add((t, New Rectangle(x, 2, w, HeaderHeight - 2)))
                x += w
            Next
            Return list
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            For Each tr In TabRects()
                ' Only the BackColor and ForeColor of the tab appearances are drawn, while the
                ' library also applies their other settings, such as images.
                Dim app As AppearanceBase = If(tr.Tab Is m_selected AndAlso ActiveTabAppearance IsNot Nothing, ActiveTabAppearance, tr.Tab.Appearance)
                Dim back As Color = If(app IsNot Nothing AndAlso Not app.BackColor.IsEmpty, app.BackColor, If(tr.Tab Is m_selected, SystemColors.Window, SystemColors.Control))
                Dim fore As Color = If(app IsNot Nothing AndAlso Not app.ForeColor.IsEmpty, app.ForeColor, ForeColor)
                Dim r As Rectangle = tr.Rect
                If tr.Tab Is m_selected Then r.Inflate(0, 2)
                Using br As New SolidBrush(back)
                    g.FillRectangle(br, r)
                End Using
                g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                TextRenderer.DrawText(g, tr.Tab.Text, Font, r, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            Next
            g.DrawRectangle(SystemPens.ControlDark, 0, HeaderHeight, Width - 1, Height - HeaderHeight - 1)
            MyBase.OnPaint(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            For Each tr In TabRects()
                If tr.Rect.Contains(e.Location) Then
                    SelectedTab = tr.Tab
                    Focus()
                    Exit For
                End If
            Next
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            If m_mappings.Any(Function(m) m.KeyCode = keyData) Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled Then Return
            Dim m As UltraTabControlKeyActionMapping = m_mappings.FirstOrDefault(Function(x) x.KeyCode = e.KeyData)
            If m Is Nothing Then Return
            Dim visible As List(Of UltraTab) = m_tabs.Where(Function(t) t.Visible).ToList()
            If visible.Count = 0 Then Return
            Dim i As Integer = visible.IndexOf(m_selected)
            Select Case m.ActionCode
                Case UltraTabControlAction.SelectNextTab : SelectedTab = visible(Math.Min(visible.Count - 1, i + 1))
                Case UltraTabControlAction.SelectPreviousTab : SelectedTab = visible(Math.Max(0, i - 1))
                Case UltraTabControlAction.SelectFirstTab : SelectedTab = visible(0)
                Case UltraTabControlAction.SelectLastTab : SelectedTab = visible(visible.Count - 1)
                Case UltraTabControlAction.ActivateSelectedTab
                    If m_selected?.TabPage IsNot Nothing Then m_selected.TabPage.SelectNextControl(Nothing, True, True, True, False)
            End Select
            e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            TabsChanged()
        End Sub
    End Class

End Namespace

' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: EditBase, the
' common base of the InputMan edit controls, built on the Windows Forms TextBox. It carries the
' shortcut keys (Enter / Shift+Enter move the focus and raise KeyExit), the alignment and the
' look settings, and a drop-down button for the controls that open a list or a calendar.

Namespace GrapeCity.Win.Input

    <ToolboxItem(False)>
    Public Class EditBase
        Inherits TextBox
        Implements ISupportInitialize

        Private m_shortcuts As New ShortcutCollection()
        Private m_dropDown As New DropDown()
        Private m_hAlign As AlignHorizontal = AlignHorizontal.Left
        Private m_button As Button
        Private m_initializing As Boolean

        ''' <summary>Set while the control writes its own text, so that its handlers can tell a
        ''' user's edit from a refresh.</summary>
        Protected Updating As Boolean

        Public Event KeyExit As KeyExitEventHandler

        Public Sub New()
            MyBase.New()
        End Sub

        Public Property ControlEffect As ControlEffect = ControlEffect.Sunken

        ''' <summary>Always left to right: InputMan takes no RightToLeft from its container (the group
        ''' boxes of the 資格取得日 ranges are set to Yes; taken over, their era lists showed 和令 and
        ''' their year, month and day lay out of sight).</summary>
        Public Overrides Property RightToLeft As Windows.Forms.RightToLeft
            Get
                Return Windows.Forms.RightToLeft.No
            End Get
            Set(ByVal value As Windows.Forms.RightToLeft)
            End Set
        End Property

        Public Property TextVAlign As AlignVertical = AlignVertical.Top

        Public Property TextHAlign As AlignHorizontal
            Get
                Return m_hAlign
            End Get
            Set(ByVal value As AlignHorizontal)
                m_hAlign = value
                Select Case value
                    Case AlignHorizontal.Center : TextAlign = HorizontalAlignment.Center
                    Case AlignHorizontal.Right : TextAlign = HorizontalAlignment.Right
                    Case Else : TextAlign = HorizontalAlignment.Left
                End Select
            End Set
        End Property

        Public Property Shortcuts As ShortcutCollection
            Get
                Return m_shortcuts
            End Get
            Set(ByVal value As ShortcutCollection)
                m_shortcuts = If(value, New ShortcutCollection())
            End Set
        End Property

        Public Property DropDown As DropDown
            Get
                Return m_dropDown
            End Get
            Set(ByVal value As DropDown)
                m_dropDown = If(value, New DropDown())
                UpdateDropDownButton()
            End Set
        End Property

        ''' <summary>True between BeginInit and EndInit.</summary>
        Protected ReadOnly Property IsInitializing As Boolean
            Get
                Return m_initializing
            End Get
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_initializing = True
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
            m_initializing = False
            RefreshText()
        End Sub

        ''' <summary>Writes the control's value into its text (overridden by the value controls).</summary>
        Protected Overridable Sub RefreshText()
        End Sub

        ''' <summary>Sets the text without it counting as a user's edit.</summary>
        Protected Sub SetTextInternal(ByVal text As String)
            If MyBase.Text = text Then Return
            Dim modified As Boolean = Me.Modified
            Updating = True
            Try
                MyBase.Text = text
            Finally
                Updating = False
            End Try
            Me.Modified = modified
        End Sub

        Protected Overridable Sub OnKeyExit(ByVal e As KeyExitEventArgs)
            RaiseEvent KeyExit(Me, e)
        End Sub

        ''' <summary>Whether this control shows a drop-down button (Combo and Date do).</summary>
        Protected Overridable ReadOnly Property HasDropDownButton As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Sub UpdateDropDownButton()
            Dim show As Boolean = HasDropDownButton AndAlso m_dropDown.Visible <> Visibility.Hidden
            If show AndAlso m_button Is Nothing Then
                Dim arrow As New Bitmap(7, 4)
                Using g As Graphics = Graphics.FromImage(arrow)
                    g.FillPolygon(Brushes.Black, {New Point(0, 0), New Point(7, 0), New Point(3, 4)})
                End Using
                m_button = New Button() With {.Image = arrow, .Dock = DockStyle.Right, .Width = 16, .TabStop = False,
                                              .FlatStyle = FlatStyle.Standard, .Cursor = Cursors.Default}
                AddHandler m_button.Click, Sub(s, e)
                                               If Not [ReadOnly] AndAlso Enabled Then
                                                   Focus()
                                                   OnDropDownOpening()
                                               End If
                                           End Sub
                Controls.Add(m_button)
            ElseIf m_button IsNot Nothing Then
                m_button.Visible = show
            End If
        End Sub

        ''' <summary>Opens the list or calendar (F4, Alt+Down or the button).</summary>
        Protected Overridable Sub OnDropDownOpening()
        End Sub

        ''' <summary>Runs a shortcut action; True when the key was used.</summary>
        Protected Overridable Function PerformAction(ByVal action As KeyActions, ByVal keyData As Keys) As Boolean
            Select Case action
                Case KeyActions.NextControl
                    MoveFocus(True, ExitKeyOf(keyData))
                    Return True
                Case KeyActions.PreviousControl
                    MoveFocus(False, ExitKeyOf(keyData))
                    Return True
                Case KeyActions.DropDown
                    OnDropDownOpening()
                    Return True
                Case KeyActions.ClearText
                    If Not [ReadOnly] Then Text = ""
                    Return True
                Case Else
                    Return False
            End Select
        End Function

        Private Shared Function ExitKeyOf(ByVal keyData As Keys) As ExitKeys
            Dim code As Keys = keyData And Keys.KeyCode
            Dim shift As Boolean = (keyData And Keys.Shift) = Keys.Shift
            Select Case code
                Case Keys.Enter : Return If(shift, ExitKeys.ShiftEnter, ExitKeys.Enter)
                Case Keys.Tab
                    If (keyData And Keys.Control) = Keys.Control Then Return ExitKeys.Ctrl_Tab
                    Return If(shift, ExitKeys.ShiftTab, ExitKeys.Tab)
                Case Keys.Up : Return ExitKeys.Up
                Case Keys.Down : Return ExitKeys.Down
                Case Keys.Left : Return ExitKeys.Left
                Case Keys.Right : Return ExitKeys.Right
                Case Else : Return ExitKeys.None
            End Select
        End Function

        ''' <summary>Raises KeyExit and moves the focus to the next or previous control of the form.</summary>
        Protected Sub MoveFocus(ByVal forward As Boolean, ByVal key As ExitKeys)
            OnKeyExit(New KeyExitEventArgs(key))
            Dim root As Control = FindForm()
            If root Is Nothing Then root = Parent
            If root IsNot Nothing Then root.SelectNextControl(Me, forward, True, True, True)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            If m_shortcuts.Contains(keyData) AndAlso PerformAction(m_shortcuts.GetAction(keyData), keyData) Then Return True
            If keyData = Keys.F4 OrElse keyData = (Keys.Alt Or Keys.Down) Then
                If HasDropDownButton AndAlso Not [ReadOnly] Then
                    OnDropDownOpening()
                    Return True
                End If
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Tab AndAlso (keyData And (Keys.Control Or Keys.Alt)) = Keys.None Then
                OnKeyExit(New KeyExitEventArgs(If((keyData And Keys.Shift) = Keys.Shift, ExitKeys.ShiftTab, ExitKeys.Tab)))
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>As the button of the Infragistics stand-in: a press whose focus move showed a
        ''' message (a Leave handler's) that took the release keeps no hold on the mouse.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If (Control.MouseButtons And e.Button) = MouseButtons.None Then
                Capture = False
                Return
            End If
            MyBase.OnMouseDown(e)
        End Sub

    End Class

    ''' <summary>The drop-down of a list or calendar. Closed, it gives the keyboard back: Mono's
    ''' ToolStripDropDown.Close keeps it, and the keys typed next go nowhere until a click falls
    ''' outside where the drop-down was.</summary>
    Friend Class DropDownPopup
        Inherits ToolStripDropDown

        ''' <summary>The field that opened it: closed by Escape, it gives the field the keys back (Mono
        ''' left them with the hidden list or calendar).</summary>
        Public Property Opener As Control

        Protected Overrides Sub OnClosed(ByVal e As ToolStripDropDownClosedEventArgs)
            MyBase.OnClosed(e)
            If Items.Count > 0 Then OnItemClicked(New ToolStripItemClickedEventArgs(Items(0)))
            If e.CloseReason = ToolStripDropDownCloseReason.Keyboard AndAlso Opener IsNot Nothing Then Opener.Focus()
        End Sub
    End Class

End Namespace

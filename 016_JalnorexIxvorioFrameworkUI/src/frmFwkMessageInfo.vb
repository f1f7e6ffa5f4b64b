''' <summary>
''' The program's message box: a title, a text, an icon and the buttons of a MessageBoxButtons
''' value, or up to four buttons with texts of their own (custom-button messages).
''' </summary>
<ClassVersion("1.0.0")>
Public Class frmFwkMessageInfo
    Inherits Form

    ''' <summary>
    ''' Holds the message text, and the exception text when one is given; MessageText reads it back
    ''' from here.
    ''' </summary>
    Private ReadOnly m_text As Label
    Private ReadOnly m_icon As PictureBox
    Private ReadOnly m_buttons As FlowLayoutPanel
    ''' <summary>
    ''' Starts as None, and the standard-button constructor never changes it, so Result2 stays None
    ''' for those messages; only custom-button messages set it.
    ''' </summary>
    Private m_result2 As MessageDialogResult2 = MessageDialogResult2.None

    ''' <summary>A message with the standard buttons.</summary>
    ''' <param name="isBig">True: the larger message window</param>
    ''' <param name="ex">an error whose text is shown under the message</param>
    Public Sub New(ByVal title As String, ByVal contents As String, ByVal buttons As MessageBoxButtons, _
                   ByVal icon As MessageBoxIcon, ByVal isBig As Boolean, Optional ByVal ex As Exception = Nothing)
        ' The shared constructor builds the window, icon, label and empty button panel first, so
        ' AddButton below has a panel to add to.
        Me.New(title, contents, icon, isBig)
        Select Case buttons
            Case MessageBoxButtons.OK
                AddButton("OK", DialogResult.OK)
            Case MessageBoxButtons.OKCancel
                AddButton("OK", DialogResult.OK)
                AddButton("キャンセル", DialogResult.Cancel)
            Case MessageBoxButtons.YesNo
                AddButton("はい(&Y)", DialogResult.Yes)
                AddButton("いいえ(&N)", DialogResult.No)
            Case MessageBoxButtons.YesNoCancel
                AddButton("はい(&Y)", DialogResult.Yes)
                AddButton("いいえ(&N)", DialogResult.No)
                AddButton("キャンセル", DialogResult.Cancel)
            Case MessageBoxButtons.RetryCancel
                AddButton("再試行(&R)", DialogResult.Retry)
                AddButton("キャンセル", DialogResult.Cancel)
            Case MessageBoxButtons.AbortRetryIgnore
                AddButton("中止(&A)", DialogResult.Abort)
                AddButton("再試行(&R)", DialogResult.Retry)
                AddButton("無視(&I)", DialogResult.Ignore)
        End Select
        ' The exception's message follows the contents after one blank line, so MessageText also
        ' includes it.
        If ex IsNot Nothing Then
            m_text.Text &= Environment.NewLine & Environment.NewLine & ex.Message
        End If
        ' YesNo and AbortRetryIgnore get no CancelButton, so Esc does not close them. Otherwise
        ' Esc clicks the control at the last index, which is the first button added, because
        ' AddButton moves each new button to index 0; for an OK message Esc therefore answers OK.
        Dim hasCancel As Boolean = buttons <> MessageBoxButtons.YesNo AndAlso buttons <> MessageBoxButtons.AbortRetryIgnore
        If hasCancel Then
            Me.CancelButton = DirectCast(m_buttons.Controls(m_buttons.Controls.Count - 1), IButtonControl)
        End If
    End Sub

    ''' <summary>A message whose buttons have texts of their own; an empty text leaves its button out.</summary>
    Friend Sub New(ByVal title As String, ByVal contents As String, ByVal icon As MessageBoxIcon, ByVal isBig As Boolean, _
                   ByVal buttonTexts() As String, ByVal results() As MessageDialogResult2, _
                   ByVal cancelResult As MessageDialogResult2, ByVal focusIndex As Integer)
        Me.New(title, contents, icon, isBig)
        ' Starts with the cancel value, so closing the window with no button click answers
        ' cancelResult. A click overwrites it.
        m_result2 = cancelResult
        For i As Integer = 0 To buttonTexts.Length - 1
            If String.IsNullOrEmpty(buttonTexts(i)) Then
                Continue For
            End If
            ' Copying into a variable declared inside the loop gives each click handler its own
            ' button's result.
            Dim value As MessageDialogResult2 = results(i)
            ' Every custom button closes the dialog as OK; which button was chosen is known only
            ' from m_result2.
            Dim b As Button = AddButton(buttonTexts(i), DialogResult.OK)
            AddHandler b.Click, Sub() m_result2 = value
            ' focusIndex is zero-based: ShowCustomButtonMessage2 passes initFocus minus one, so
            ' Button3 (3) gives index 2. If that button's text is empty it is skipped, and the
            ' first button added keeps the focus given by AddButton.
            If i = focusIndex Then
                Me.ActiveControl = b
            End If
        Next
    End Sub

    Private Sub New(ByVal title As String, ByVal contents As String, ByVal icon As MessageBoxIcon, ByVal isBig As Boolean)
        Me.Text = title
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.KeyPreview = True
        ' Large window is 640 by 360, small is 420 by 170.
        Me.ClientSize = If(isBig, New Size(640, 360), New Size(420, 170))

        m_icon = New PictureBox()
        m_icon.Location = New Point(12, 16)
        m_icon.Size = New Size(32, 32)
        m_icon.SizeMode = PictureBoxSizeMode.Zoom
        m_icon.Image = IconImage(icon)

        m_text = New Label()
        m_text.Location = New Point(56, 16)
        ' The label starts at x 56 and keeps a 12-pixel right margin (56 + 12 = 68); 70 leaves
        ' room for the 44-pixel button panel. Small window example: 420 - 68 = 352 wide, 170 - 70
        ' = 100 high.
        m_text.Size = New Size(Me.ClientSize.Width - 68, Me.ClientSize.Height - 70)
        m_text.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Bottom
        m_text.Text = If(contents, String.Empty)

        m_buttons = New FlowLayoutPanel()
        m_buttons.FlowDirection = FlowDirection.RightToLeft
        m_buttons.Dock = DockStyle.Bottom
        m_buttons.Height = 44
        m_buttons.Padding = New Padding(8)

        Me.Controls.Add(m_text)
        Me.Controls.Add(m_icon)
        Me.Controls.Add(m_buttons)
    End Sub

    ''' <summary>The button chosen in a custom-button message (the cancel value when the window was closed).</summary>
    Public ReadOnly Property Result2 As MessageDialogResult2
        Get
            Return m_result2
        End Get
    End Property

    ''' <summary>The message text as shown.</summary>
    Public ReadOnly Property MessageText As String
        Get
            Return m_text.Text
        End Get
    End Property

    ''' <summary>
    ''' Adds a button that closes the dialog with the given result. Only the first button added
    ''' becomes the AcceptButton (Enter) and gets the focus.
    ''' </summary>
    Private Function AddButton(ByVal text As String, ByVal result As DialogResult) As Button
        Dim b As New Button()
        b.Text = text
        b.AutoSize = True
        b.MinimumSize = New Size(88, 26)
        b.DialogResult = result
        ' The panel lays out right to left: put each new button left of the ones before.
        m_buttons.Controls.Add(b)
        m_buttons.Controls.SetChildIndex(b, 0)
        If m_buttons.Controls.Count = 1 Then
            Me.AcceptButton = b
            Me.ActiveControl = b
        End If
        Return b
    End Function

    ''' <summary>
    ''' Maps the icon to a system bitmap. Hand and Stop share the value of Error, Exclamation shares
    ''' Warning and Asterisk shares Information, so they show the same images. None gives no image.
    ''' </summary>
    Private Shared Function IconImage(ByVal icon As MessageBoxIcon) As Image
        Select Case icon
            Case MessageBoxIcon.Error
                Return SystemIcons.Error.ToBitmap()
            Case MessageBoxIcon.Warning
                Return SystemIcons.Warning.ToBitmap()
            Case MessageBoxIcon.Question
                Return SystemIcons.Question.ToBitmap()
            Case MessageBoxIcon.Information
                Return SystemIcons.Information.ToBitmap()
            Case Else
                Return Nothing
        End Select
    End Function

End Class

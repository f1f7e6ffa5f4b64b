''' <summary>
''' The function-key bar at the foot of a screen: twelve buttons for F1–F12 that show the
''' Shift+F1–F12 texts while Shift is held. A key or a click raises the key's event when the key
''' is enabled.
''' </summary>
<ClassVersion("1.0.0")>
Public Class JalnorexFunctionControl
    Inherits UserControl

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

    ''' <summary>
    ''' Index i of each array belongs to key F(i+1). The public number arguments are 1-based and
    ''' every method subtracts one, so a number outside 1 to 12 makes the array access throw
    ''' IndexOutOfRangeException.
    ''' </summary>
    Private Const KeyCount As Integer = 12
    Private ReadOnly m_texts(KeyCount - 1) As String
    Private ReadOnly m_shiftTexts(KeyCount - 1) As String
    Private ReadOnly m_enabled(KeyCount - 1) As Boolean
    Private ReadOnly m_shiftEnabled(KeyCount - 1) As Boolean
    ''' <summary>
    ''' The same twelve buttons serve both layers. RefreshButtons fills their captions and enabled
    ''' states from either the plain arrays or the shift arrays, according to m_showShift.
    ''' </summary>
    Private ReadOnly m_buttons(KeyCount - 1) As KeyButton
    ''' <summary>
    ''' ShiftTimer_Tick polls the Shift key every 150 ms, because the bar gets no key event of its
    ''' own while another control of the form has the focus.
    ''' </summary>
    Private ReadOnly m_shiftTimer As Timer
    ''' <summary>
    ''' Chooses the layer that is drawn and the layer that a button click raises; it is changed only
    ''' through ShowShiftKeys.
    ''' </summary>
    Private m_showShift As Boolean

    ''' <summary>
    ''' Every key starts enabled with an empty text. RefreshButtons disables any button whose text
    ''' is empty, so a button becomes clickable only once its text is set.
    ''' </summary>
    Public Sub New()
        Me.TabStop = False
        ' Setting Size raises OnResize while m_buttons(0) is still Nothing, so LayoutButtons skips
        ' it; the call after the loop does the first layout.
        Me.Size = New Size(1016, 38)
        For i As Integer = 0 To KeyCount - 1
            m_texts(i) = String.Empty
            m_shiftTexts(i) = String.Empty
            m_enabled(i) = True
            m_shiftEnabled(i) = True
            Dim b As New KeyButton()
            b.TabStop = False
            ' Holds the zero-based index, which Button_Click turns back into the key number by
            ' adding one.
            b.Tag = i
            b.FlatStyle = FlatStyle.Standard
            AddHandler b.Click, AddressOf Button_Click
            m_buttons(i) = b
            Me.Controls.Add(b)
        Next
        ' The timer is started in OnHandleCreated, not here, so it runs neither in the designer
        ' nor before the control has a window.
        m_shiftTimer = New Timer()
        m_shiftTimer.Interval = 150
        AddHandler m_shiftTimer.Tick, AddressOf ShiftTimer_Tick
        LayoutButtons()
        RefreshButtons()
    End Sub

#Region "texts and enabled states"

    ''' <summary>
    ''' Each of the 24 text properties forwards to GetText or SetText with a fixed key number.
    ''' Setting one refreshes all buttons at once.
    ''' </summary>
    Public Property F1KeyText As String
        Get
            Return GetText(False, 1)
        End Get
        Set(ByVal value As String)
            SetText(False, 1, value)
        End Set
    End Property
    Public Property F2KeyText As String
        Get
            Return GetText(False, 2)
        End Get
        Set(ByVal value As String)
            SetText(False, 2, value)
        End Set
    End Property
    Public Property F3KeyText As String
        Get
            Return GetText(False, 3)
        End Get
        Set(ByVal value As String)
            SetText(False, 3, value)
        End Set
    End Property
    Public Property F4KeyText As String
        Get
            Return GetText(False, 4)
        End Get
        Set(ByVal value As String)
            SetText(False, 4, value)
        End Set
    End Property
    Public Property F5KeyText As String
        Get
            Return GetText(False, 5)
        End Get
        Set(ByVal value As String)
            SetText(False, 5, value)
        End Set
    End Property
    Public Property F6KeyText As String
        Get
            Return GetText(False, 6)
        End Get
        Set(ByVal value As String)
            SetText(False, 6, value)
        End Set
    End Property
    Public Property F7KeyText As String
        Get
            Return GetText(False, 7)
        End Get
        Set(ByVal value As String)
            SetText(False, 7, value)
        End Set
    End Property
    Public Property F8KeyText As String
        Get
            Return GetText(False, 8)
        End Get
        Set(ByVal value As String)
            SetText(False, 8, value)
        End Set
    End Property
    Public Property F9KeyText As String
        Get
            Return GetText(False, 9)
        End Get
        Set(ByVal value As String)
            SetText(False, 9, value)
        End Set
    End Property
    Public Property F10KeyText As String
        Get
            Return GetText(False, 10)
        End Get
        Set(ByVal value As String)
            SetText(False, 10, value)
        End Set
    End Property
    Public Property F11KeyText As String
        Get
            Return GetText(False, 11)
        End Get
        Set(ByVal value As String)
            SetText(False, 11, value)
        End Set
    End Property
    Public Property F12KeyText As String
        Get
            Return GetText(False, 12)
        End Get
        Set(ByVal value As String)
            SetText(False, 12, value)
        End Set
    End Property
    Public Property SF1KeyText As String
        Get
            Return GetText(True, 1)
        End Get
        Set(ByVal value As String)
            SetText(True, 1, value)
        End Set
    End Property
    Public Property SF2KeyText As String
        Get
            Return GetText(True, 2)
        End Get
        Set(ByVal value As String)
            SetText(True, 2, value)
        End Set
    End Property
    Public Property SF3KeyText As String
        Get
            Return GetText(True, 3)
        End Get
        Set(ByVal value As String)
            SetText(True, 3, value)
        End Set
    End Property
    Public Property SF4KeyText As String
        Get
            Return GetText(True, 4)
        End Get
        Set(ByVal value As String)
            SetText(True, 4, value)
        End Set
    End Property
    Public Property SF5KeyText As String
        Get
            Return GetText(True, 5)
        End Get
        Set(ByVal value As String)
            SetText(True, 5, value)
        End Set
    End Property
    Public Property SF6KeyText As String
        Get
            Return GetText(True, 6)
        End Get
        Set(ByVal value As String)
            SetText(True, 6, value)
        End Set
    End Property
    Public Property SF7KeyText As String
        Get
            Return GetText(True, 7)
        End Get
        Set(ByVal value As String)
            SetText(True, 7, value)
        End Set
    End Property
    Public Property SF8KeyText As String
        Get
            Return GetText(True, 8)
        End Get
        Set(ByVal value As String)
            SetText(True, 8, value)
        End Set
    End Property
    Public Property SF9KeyText As String
        Get
            Return GetText(True, 9)
        End Get
        Set(ByVal value As String)
            SetText(True, 9, value)
        End Set
    End Property
    Public Property SF10KeyText As String
        Get
            Return GetText(True, 10)
        End Get
        Set(ByVal value As String)
            SetText(True, 10, value)
        End Set
    End Property
    Public Property SF11KeyText As String
        Get
            Return GetText(True, 11)
        End Get
        Set(ByVal value As String)
            SetText(True, 11, value)
        End Set
    End Property
    Public Property SF12KeyText As String
        Get
            Return GetText(True, 12)
        End Get
        Set(ByVal value As String)
            SetText(True, 12, value)
        End Set
    End Property

    ''' <summary>
    ''' A False flag greys the button while its layer is shown. It also makes Raise drop the key's
    ''' event, for the keyboard as well as for clicks.
    ''' </summary>
    Public Property F1Enabled As Boolean
        Get
            Return GetEnabled(False, 1)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 1, value)
        End Set
    End Property
    Public Property F2Enabled As Boolean
        Get
            Return GetEnabled(False, 2)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 2, value)
        End Set
    End Property
    Public Property F3Enabled As Boolean
        Get
            Return GetEnabled(False, 3)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 3, value)
        End Set
    End Property
    Public Property F4Enabled As Boolean
        Get
            Return GetEnabled(False, 4)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 4, value)
        End Set
    End Property
    Public Property F5Enabled As Boolean
        Get
            Return GetEnabled(False, 5)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 5, value)
        End Set
    End Property
    Public Property F6Enabled As Boolean
        Get
            Return GetEnabled(False, 6)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 6, value)
        End Set
    End Property
    Public Property F7Enabled As Boolean
        Get
            Return GetEnabled(False, 7)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 7, value)
        End Set
    End Property
    Public Property F8Enabled As Boolean
        Get
            Return GetEnabled(False, 8)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 8, value)
        End Set
    End Property
    Public Property F9Enabled As Boolean
        Get
            Return GetEnabled(False, 9)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 9, value)
        End Set
    End Property
    Public Property F10Enabled As Boolean
        Get
            Return GetEnabled(False, 10)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 10, value)
        End Set
    End Property
    Public Property F11Enabled As Boolean
        Get
            Return GetEnabled(False, 11)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 11, value)
        End Set
    End Property
    Public Property F12Enabled As Boolean
        Get
            Return GetEnabled(False, 12)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(False, 12, value)
        End Set
    End Property
    Public Property SF1Enabled As Boolean
        Get
            Return GetEnabled(True, 1)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 1, value)
        End Set
    End Property
    Public Property SF2Enabled As Boolean
        Get
            Return GetEnabled(True, 2)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 2, value)
        End Set
    End Property
    Public Property SF3Enabled As Boolean
        Get
            Return GetEnabled(True, 3)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 3, value)
        End Set
    End Property
    Public Property SF4Enabled As Boolean
        Get
            Return GetEnabled(True, 4)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 4, value)
        End Set
    End Property
    Public Property SF5Enabled As Boolean
        Get
            Return GetEnabled(True, 5)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 5, value)
        End Set
    End Property
    Public Property SF6Enabled As Boolean
        Get
            Return GetEnabled(True, 6)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 6, value)
        End Set
    End Property
    Public Property SF7Enabled As Boolean
        Get
            Return GetEnabled(True, 7)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 7, value)
        End Set
    End Property
    Public Property SF8Enabled As Boolean
        Get
            Return GetEnabled(True, 8)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 8, value)
        End Set
    End Property
    Public Property SF9Enabled As Boolean
        Get
            Return GetEnabled(True, 9)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 9, value)
        End Set
    End Property
    Public Property SF10Enabled As Boolean
        Get
            Return GetEnabled(True, 10)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 10, value)
        End Set
    End Property
    Public Property SF11Enabled As Boolean
        Get
            Return GetEnabled(True, 11)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 11, value)
        End Set
    End Property
    Public Property SF12Enabled As Boolean
        Get
            Return GetEnabled(True, 12)
        End Get
        Set(ByVal value As Boolean)
            SetEnabled(True, 12, value)
        End Set
    End Property

    ''' <summary>The text of key F<paramref name="number"/> (Shift+F when <paramref name="shift"/>).</summary>
    Public Function GetText(ByVal shift As Boolean, ByVal number As Integer) As String
        ' Never returns Nothing: the constructor fills empty strings, and SetText stores an empty
        ' string in place of Nothing.
        Return If(shift, m_shiftTexts(number - 1), m_texts(number - 1))
    End Function

    Public Sub SetText(ByVal shift As Boolean, ByVal number As Integer, ByVal value As String)
        If shift Then
            ' Storing Nothing as an empty string keeps GetText non-null, and it lets
            ' RefreshButtons treat both the same way when it disables keys without text.
            m_shiftTexts(number - 1) = If(value, String.Empty)
        Else
            m_texts(number - 1) = If(value, String.Empty)
        End If
        ' Refreshes even when the changed layer is not the one shown. The Caption setter repaints
        ' a button only when its caption actually changes.
        RefreshButtons()
    End Sub

    Public Function GetEnabled(ByVal shift As Boolean, ByVal number As Integer) As Boolean
        Return If(shift, m_shiftEnabled(number - 1), m_enabled(number - 1))
    End Function

    Public Sub SetEnabled(ByVal shift As Boolean, ByVal number As Integer, ByVal value As Boolean)
        If shift Then
            ' The flag is stored even while the Shift layer is hidden, so it takes effect when
            ' Shift is next held.
            m_shiftEnabled(number - 1) = value
        Else
            m_enabled(number - 1) = value
        End If
        RefreshButtons()
    End Sub

#End Region

#Region "keys"

    ''' <summary>
    ''' Handles a function key (F1–F12, with or without Shift): raises its event when the key is
    ''' enabled. Returns True when <paramref name="keyData"/> is a function key.
    ''' </summary>
    Public Function PerformKey(ByVal keyData As Keys) As Boolean
        ' Masking with KeyCode drops the modifier bits. For example, Shift+F5 gives Keys.F5 here,
        ' while keyData still carries Keys.Shift for the shift test below.
        Dim code As Keys = keyData And Keys.KeyCode
        ' Keys.F1 to Keys.F12 are consecutive values of the Keys enumeration, so this range test
        ' admits exactly the twelve function keys.
        If code < Keys.F1 OrElse code > Keys.F12 Then
            Return False
        End If
        ' Any combination with Ctrl or Alt, Ctrl+Shift included, is left to the caller by
        ' returning False.
        If (keyData And (Keys.Control Or Keys.Alt)) <> Keys.None Then
            Return False
        End If
        ' The key's offset from F1 plus one gives the key number. For example, F10 gives 9 + 1 =
        ' 10, and F1 gives 0 + 1 = 1.
        Dim number As Integer = CInt(code - Keys.F1) + 1
        Dim shift As Boolean = (keyData And Keys.Shift) = Keys.Shift
        ' Returns True even when Raise drops the event for a disabled key, so a function key
        ' counts as handled either way.
        Raise(shift, number)
        Return True
    End Function

    ''' <summary>Raises the event of a key when it is enabled.</summary>
    Public Sub Raise(ByVal shift As Boolean, ByVal number As Integer)
        ' Only the key's flag for that layer and the bar's own Enabled are tested, not its text. A
        ' key pressed on the keyboard therefore raises its event even when its button shows no
        ' text and is greyed.
        If Not GetEnabled(shift, number) OrElse Not Me.Enabled Then
            Exit Sub
        End If
        ' Numbers outside 1 to 12 never reach the Select blocks, because GetEnabled above already
        ' throws for them.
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

    ''' <summary>True while the Shift texts are shown.</summary>
    Public Property ShowShiftKeys As Boolean
        Get
            Return m_showShift
        End Get
        Set(ByVal value As Boolean)
            ' The timer assigns this property on every tick, so repainting only on an actual
            ' change avoids redrawing the bar every 150 ms.
            If m_showShift <> value Then
                m_showShift = value
                RefreshButtons()
            End If
        End Set
    End Property

    Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Uses the layer shown at the moment of the click, not the live Shift state. The Tag index
        ' 0 to 11 plus one gives the key number 1 to 12. A button disabled by RefreshButtons
        ' raises no Click.
        Raise(m_showShift, CInt(DirectCast(sender, Button).Tag) + 1)
    End Sub

    Private Sub ShiftTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        Dim form As Form = Me.FindForm()
        ' Shift turns on the Shift texts only while this bar's form holds the focus or is the
        ' active form. Without this test, holding Shift in any other window would flip every open
        ' bar.
        Dim active As Boolean = form IsNot Nothing AndAlso (form.ContainsFocus OrElse Form.ActiveForm Is form)
        ' Control.ModifierKeys reads the current keyboard state, so the texts return to the plain
        ' layer on the first tick after Shift is released.
        ShowShiftKeys = active AndAlso (Control.ModifierKeys And Keys.Shift) = Keys.Shift
    End Sub

    Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' In the designer the timer stays off, so the designer surface never switches to the Shift
        ' texts.
        If Not DesignMode Then
            m_shiftTimer.Start()
        End If
    End Sub

    Protected Overrides Sub OnHandleDestroyed(ByVal e As EventArgs)
        ' Stopping here means no tick runs while the control has no window. OnHandleCreated starts
        ' the timer again if the handle is recreated.
        m_shiftTimer.Stop()
        MyBase.OnHandleDestroyed(e)
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The timer is disposed only on an explicit Dispose, which is when disposing is True.
            m_shiftTimer.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "drawing"

    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        LayoutButtons()
    End Sub

    Private Sub LayoutButtons()
        ' Guards the OnResize that the constructor's Size assignment raises before any button
        ' exists.
        If m_buttons(0) Is Nothing Then
            Exit Sub
        End If
        ' Three groups of four keys with a gap between the groups, as on the keyboard.
        Dim gap As Integer = 8
        ' Column width is the client width minus the two group gaps and 4 px of margin, divided by
        ' twelve, and never less than 20. For the default 1016 px it is (1016 - 16 - 4) \ 12 = 83.
        Dim width As Integer = System.Math.Max(20, (Me.ClientSize.Width - 2 * gap - 4) \ KeyCount)
        Dim x As Integer = 2
        For i As Integer = 0 To KeyCount - 1
            ' A gap comes before keys 5 and 9. With width 83 the keys start at x = 2, 85, 168 and
            ' 251, then jump to 342. After the twelfth key x reaches 2 + 12 × 83 + 16 = 1014,
            ' inside 1016.
            If i = 4 OrElse i = 8 Then
                x += gap
            End If
            ' Each button is two pixels narrower than its column, which leaves a 2 px space
            ' between neighbours. Its height is the bar's height minus 4, with 10 as the least;
            ' the default 38 gives 34.
            m_buttons(i).SetBounds(x, 2, width - 2, System.Math.Max(10, Me.ClientSize.Height - 4))
            x += width
        Next
    End Sub

    Private Sub RefreshButtons()
        For i As Integer = 0 To KeyCount - 1
            If m_buttons(i) Is Nothing Then
                Continue For
            End If
            ' Text and enabled flag come from the same layer as the key name. A key that is
            ' enabled in one layer may therefore be greyed in the other.
            Dim text As String = If(m_showShift, m_shiftTexts(i), m_texts(i))
            Dim enabled As Boolean = If(m_showShift, m_shiftEnabled(i), m_enabled(i))
            ' The key name and the text are joined by a line feed, which KeyButton splits into
            ' lines. For example, key index 4 in the Shift layer gives "SF5", a line feed, then
            ' the text.
            m_buttons(i).Caption = If(m_showShift, "SF", "F") & (i + 1).ToString() & vbLf & text
            ' A button is usable only when its flag is set and its text is not empty; an empty key
            ' shows just its name, greyed.
            m_buttons(i).Enabled = enabled AndAlso Not String.IsNullOrEmpty(text)
        Next
    End Sub

    ''' <summary>
    ''' A key of the bar: the key's name over the lines of its text, each line drawn in a font small
    ''' enough that all of them fit the key (the button's own drawing left out the lines past its
    ''' height: of 「F6 / 全社員 / 利用する」 only 全社員 showed, and of a text under the form's larger
    ''' font none). It takes no focus when clicked: the pages enable some keys only while a sheet
    ''' has the focus, and a key that took it was disabled by its own click.
    ''' </summary>
    Private Class KeyButton
        Inherits Button

        Private m_caption As String = String.Empty

        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub

        ''' <summary>What the key shows, its lines parted by line breaks; its Text stays empty.</summary>
        Public Property Caption As String
            Get
                Return m_caption
            End Get
            Set(ByVal value As String)
                ' RefreshButtons reassigns all twelve captions on every change, so invalidating
                ' only a changed caption keeps the other keys from repainting.
                If m_caption <> value Then
                    m_caption = value
                    Invalidate()
                End If
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' The base paints the button face and border. Text is empty, so it draws no text, and
            ' the lines are drawn over the face here.
            MyBase.OnPaint(e)
            ' Trailing breaks are trimmed so that an empty key text adds no blank line: "F6" with
            ' an empty text is one line. CRLF becomes LF, so "F6", LF, "A", CRLF, "B" splits into
            ' three lines.
            Dim lines As String() = m_caption.TrimEnd(ControlChars.Cr, ControlChars.Lf).Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
            ' Measures one line's height in the button's own font, as the yardstick for deciding
            ' whether all lines fit.
            Dim lineHeight As Integer = TextRenderer.MeasureText(e.Graphics, "F全", Me.Font).Height
            ' Leaves two pixels of margin at the top and at the bottom.
            Dim room As Integer = Me.ClientSize.Height - 4
            Dim font As Font = Me.Font
            If lines.Length * lineHeight > room Then
                ' The font is scaled by the ratio of room to the needed height. For example, with
                ' 3 lines of 15 px and a room of 30, the size is multiplied by 30 / 45, and each
                ' line then gets 30 \ 3 = 10 px.
                font = New Font(Me.Font.FontFamily, Me.Font.Size * room / (lines.Length * lineHeight), Me.Font.Style, Me.Font.Unit)
                lineHeight = room \ lines.Length
            End If
            Dim color As Color = If(Me.Enabled, Me.ForeColor, SystemColors.GrayText)
            ' Centres the block of lines vertically. With a 34 px client height and 3 lines of 10
            ' px, the first line starts at (34 - 30) \ 2 = 2.
            Dim y As Integer = (Me.ClientSize.Height - lines.Length * lineHeight) \ 2
            For Each line As String In lines
                ' NoPrefix draws an ampersand in a text as itself, not as a mnemonic underline.
                ' Each line is centred in its own band of lineHeight across the full width.
                TextRenderer.DrawText(e.Graphics, line, font, New Rectangle(0, y, Me.ClientSize.Width, lineHeight), color,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix Or TextFormatFlags.NoPadding)
                y += lineHeight
            Next
            ' Only the font created above for the shrunken lines is disposed; Me.Font belongs to
            ' the control and stays in use.
            If font IsNot Me.Font Then
                font.Dispose()
            End If
        End Sub

    End Class

#End Region

End Class

' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: Edit, the text
' control. Its Format names the characters that may be typed ("9" digits, "#" digits and number
' signs, "A"/"a" letters, "@" symbols, "H" any half-width character, "Z" any full-width one).

Namespace GrapeCity.Win.Input

    Public Class Edit
        Inherits EditBase

        Private m_format As String = ""

        Public Event TextChanging As TextChangingEventHandler

        Public Property Format As String
            Get
                Return m_format
            End Get
            Set(ByVal value As String)
                m_format = If(value, "")
            End Set
        End Property

        Public Property AllowSpace As AllowSpace = AllowSpace.Default
        Public Property HighlightText As Boolean
        Public Property EditMode As EditMode = EditMode.Insert
        Public Property ImeSentenceMode As ImeSentenceMode = ImeSentenceMode.Automatic
        Public Property TipInfo As TipInfo

        Protected Overridable Sub OnTextChanging(ByVal e As TextChangingEventArgs)
            RaiseEvent TextChanging(Me, e)
        End Sub

        ''' <summary>True when the format lets this character be typed.</summary>
        Public Function IsAllowedChar(ByVal c As Char) As Boolean
            If c = " "c OrElse c = "　"c Then Return AllowSpace <> AllowSpace.No
            If m_format.Length = 0 Then Return True
            Dim half As Boolean = AscW(c) <= &H7E OrElse (AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F)
            For Each f As Char In m_format
                Select Case f
                    Case "9"c : If c >= "0"c AndAlso c <= "9"c Then Return True
                    Case "#"c : If (c >= "0"c AndAlso c <= "9"c) OrElse "+-$%\,.".IndexOf(c) >= 0 Then Return True
                    Case "A"c : If c >= "A"c AndAlso c <= "Z"c Then Return True
                    Case "a"c : If c >= "a"c AndAlso c <= "z"c Then Return True
                    Case "@"c : If half AndAlso AscW(c) < &H7F AndAlso Not Char.IsLetterOrDigit(c) Then Return True
                    Case "H"c : If half Then Return True
                    Case "Z"c, "Ｚ"c : If Not half Then Return True
                    Case "K"c : If c >= "ァ"c AndAlso c <= "ヶ"c Then Return True
                    Case "N"c : If AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F Then Return True
                End Select
            Next
            Return False
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not [ReadOnly] Then
                Dim c As Char = e.KeyChar
                ' "A" without "a": a lower-case letter is typed as upper case
                If m_format.IndexOf("A"c) >= 0 AndAlso m_format.IndexOf("a"c) < 0 AndAlso c >= "a"c AndAlso c <= "z"c Then
                    c = Char.ToUpperInvariant(c)
                    e.KeyChar = c
                End If
                If Not IsAllowedChar(c) Then
                    e.Handled = True
                    Return
                End If
                Dim newText As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, c)
                Dim args As New TextChangingEventArgs(newText)
                OnTextChanging(args)
                If args.Cancel Then
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If HighlightText OrElse EditMode = EditMode.AutoSelect Then SelectAll()
        End Sub

    End Class

    ''' <summary>An input control whose text must fit a pattern such as "\D{3}-\D{4}".</summary>
    Public Class Mask
        Inherits EditBase

        Private m_format As New MaskFormat()

        Public Property Format As MaskFormat
            Get
                Return m_format
            End Get
            Set(ByVal value As MaskFormat)
                m_format = If(value, New MaskFormat())
            End Set
        End Property

        Public Property PromptChar As Char = "_"c

        ''' <summary>The text with the pattern's literals: a text set or typed without them gets them
        ''' ("1600023" reads "160-0023"), as the screens store and print it.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = m_format.Fit(value)
            End Set
        End Property

        ''' <summary>The input without the pattern's literals; Nothing when there is none.</summary>
        Public Property Value As String
            Get
                Dim v As String = m_format.Strip(Text)
                Return If(v.Length = 0, Nothing, v)
            End Get
            Set(ByVal value As String)
                Text = If(value, "")
            End Set
        End Property

        ''' <summary>True when the text fits the pattern.</summary>
        Public ReadOnly Property IsValid As Boolean
            Get
                Return m_format.IsMatch(Text)
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not m_format.AllowsChar(e.KeyChar) Then
                e.Handled = True
                Return
            End If
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse [ReadOnly] Then Return
            ' the typed character goes in with the literals before it; the caret follows it
            Dim start As Integer = SelectionStart
            Dim typed As String = Text.Remove(start, SelectionLength).Insert(start, e.KeyChar)
            Text = typed
            SelectionStart = m_format.Fit(typed.Substring(0, start + 1)).Length
            e.Handled = True
        End Sub
    End Class

    ''' <summary>Sets the IME mode of controls and reports the reading of converted text. No IME
    ''' composition reaches the program on this system, so ResultString is not raised here.</summary>
    Public Class Ime
        Inherits Component

        Private ReadOnly m_causes As New Dictionary(Of Control, Boolean)
        Private ReadOnly m_modes As New Dictionary(Of Control, ImeSentenceMode)

        Public Event ResultString As ResultStringEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub SetCausesImeEvent(ByVal control As Control, ByVal value As Boolean)
            m_causes(control) = value
        End Sub

        Public Function GetCausesImeEvent(ByVal control As Control) As Boolean
            Dim v As Boolean
            Return m_causes.TryGetValue(control, v) AndAlso v
        End Function

        Public Sub SetImeSentenceMode(ByVal control As Control, ByVal mode As ImeSentenceMode)
            m_modes(control) = mode
        End Sub

        Public Function GetImeSentenceMode(ByVal control As Control) As ImeSentenceMode
            Dim v As ImeSentenceMode
            If m_modes.TryGetValue(control, v) Then Return v
            Return ImeSentenceMode.Automatic
        End Function

        Protected Overridable Sub OnResultString(ByVal e As ResultStringEventArgs)
            RaiseEvent ResultString(Me, e)
        End Sub
    End Class

End Namespace

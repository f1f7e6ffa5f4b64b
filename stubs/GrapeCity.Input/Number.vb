' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: Number, the
' numeric control. It holds a Decimal or no value, shows it with Format while focused and with
' DisplayFormat otherwise, keeps it between MinValue and MaxValue, refuses keys that would make a
' number outside the range or the pattern, and puts a bad text back to the last good value.

Namespace GrapeCity.Win.Input

    ''' <summary>
    ''' The Value setter clamps before it compares, so setting 5 with MaxValue 3 stores 3 and raises
    ''' ValueChanged only when 3 differs from the held value; it and the Format and DisplayFormat
    ''' setters then call RefreshText, which writes nothing while IsInitializing. OnTextChanged and
    ''' OnLeave store a parsed value straight into the field without clamping; TryParseText rejects
    ''' values out of range, and OnLeave keeps the held value for such text. Lowering MaxValue or
    ''' raising MinValue past the held value pulls it in, except during initialization. Increment
    ''' and Decrement step from zero when there is no value, by Spin.Increment or by 1 without a
    ''' Spin.
    ''' </summary>
    Public Class Number
        Inherits EditBase

        Private m_value As Decimal?
        Private m_format As New NumberFormat()
        Private m_displayFormat As NumberFormat
        Private m_max As Decimal = 999999999999D
        Private m_min As Decimal = -999999999999D
        Private m_calculateValue As Decimal

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            TextAlign = HorizontalAlignment.Right
            TextHAlign = AlignHorizontal.Right
        End Sub

        Public Property Value As Decimal?
            Get
                Return m_value
            End Get
            Set(ByVal value As Decimal?)
                If value.HasValue Then value = Math.Min(m_max, Math.Max(m_min, value.Value))
                Dim changed As Boolean = Not Nullable.Equals(m_value, value)
                m_value = value
                RefreshText()
                If changed Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The value used in calculations: the value, or this number when there is none.</summary>
        Public Property CalculateValue As Decimal
            Get
                Return If(m_value, m_calculateValue)
            End Get
            Set(ByVal value As Decimal)
                m_calculateValue = value
            End Set
        End Property

        Public Property Format As NumberFormat
            Get
                Return m_format
            End Get
            Set(ByVal value As NumberFormat)
                m_format = If(value, New NumberFormat())
                RefreshText()
            End Set
        End Property

        Public Property DisplayFormat As NumberFormat
            Get
                Return If(m_displayFormat, m_format)
            End Get
            Set(ByVal value As NumberFormat)
                m_displayFormat = value
                RefreshText()
            End Set
        End Property

        Public Property MaxValue As Decimal
            Get
                Return m_max
            End Get
            Set(ByVal value As Decimal)
                m_max = value
                If m_value.HasValue AndAlso m_value.Value > m_max AndAlso Not IsInitializing Then Me.Value = m_max
            End Set
        End Property

        Public Property MinValue As Decimal
            Get
                Return m_min
            End Get
            Set(ByVal value As Decimal)
                m_min = value
                If m_value.HasValue AndAlso m_value.Value < m_min AndAlso Not IsInitializing Then Me.Value = m_min
            End Set
        End Property

        Public Property ClearAction As ClearAction = ClearAction.Clear
        Public Property Spin As Spin
        Public Property ValueSign As ValueSign = ValueSign.Default
        Public Property Separator As Char = ","c

        Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        ''' <summary>The text the value has in the format now in use.</summary>
        Protected Overrides Sub RefreshText()
            If IsInitializing Then Return
            SetTextInternal(If(Focused, m_format, DisplayFormat).Format(m_value))
        End Sub

        Private Function InRange(ByVal v As Decimal?) As Boolean
            If Not v.HasValue Then Return True
            If ValueSign = ValueSign.Positive AndAlso v.Value < 0D Then Return False
            Return v.Value >= m_min AndAlso v.Value <= m_max
        End Function

        ''' <summary>Reads a text in the edit format; False when it is no number of this control.</summary>
        Public Function TryParseText(ByVal text As String, ByRef result As Decimal?) As Boolean
            If Not m_format.TryParse(text, result) AndAlso Not DisplayFormat.TryParse(text, result) Then Return False
            If Not result.HasValue AndAlso (ClearAction = ClearAction.ClearZero) Then result = 0D
            Return InRange(result)
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not [ReadOnly] Then
                Dim c As Char = e.KeyChar
                If Not (Char.IsDigit(c) OrElse c = "-"c OrElse c = "."c OrElse c = Separator) Then
                    e.Handled = True
                    Return
                End If
                If c = "-"c AndAlso (m_min >= 0D OrElse ValueSign = ValueSign.Positive) Then
                    e.Handled = True
                    Return
                End If
                If c = "."c AndAlso m_format.DecimalPlaces = 0 Then
                    e.Handled = True
                    Return
                End If
                Dim newText As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, c)
                Dim v As Decimal?
                If newText <> "-" AndAlso Not newText.EndsWith(".") AndAlso m_format.TryParse(newText, v) AndAlso Not InRange(v) Then
                    e.Handled = True
                    Return
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If Not Updating AndAlso Not IsInitializing Then
                Dim v As Decimal?
                If TryParseText(Text, v) AndAlso Not Nullable.Equals(v, m_value) Then
                    m_value = v
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            RefreshText()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ' a text that is no good number goes back to the value held
            Dim v As Decimal?
            If Not TryParseText(Text, v) Then v = m_value
            If Not Nullable.Equals(v, m_value) Then
                m_value = v
                OnValueChanged(EventArgs.Empty)
            End If
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            RefreshText()
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            RefreshText()
            MyBase.OnValidated(e)
        End Sub

        Protected Overrides Function PerformAction(ByVal action As KeyActions, ByVal keyData As Keys) As Boolean
            Dim stepValue As Decimal = If(Spin Is Nothing, 1D, CDec(Spin.Increment))
            Select Case action
                Case KeyActions.Increment
                    If Not [ReadOnly] Then Value = If(m_value, 0D) + stepValue
                    Return True
                Case KeyActions.Decrement
                    If Not [ReadOnly] Then Value = If(m_value, 0D) - stepValue
                    Return True
                Case KeyActions.MaxValue
                    If Not [ReadOnly] Then Value = m_max
                    Return True
                Case KeyActions.MinValue
                    If Not [ReadOnly] Then Value = m_min
                    Return True
                Case KeyActions.ClearText
                    If Not [ReadOnly] Then Value = If(ClearAction = ClearAction.ClearZero, 0D, CType(Nothing, Decimal?))
                    Return True
            End Select
            Return MyBase.PerformAction(action, keyData)
        End Function

    End Class

End Namespace

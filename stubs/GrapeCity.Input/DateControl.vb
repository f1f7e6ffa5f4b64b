' Stand-in for GrapeCity InputMan (GrapeCity.Win.Input), which cannot be had here: Date, the date
' control. It holds a date or none, shows it with Format while focused and DisplayFormat otherwise
' (Japanese era patterns included), reads a typed date on leaving and drops a MonthCalendar down.

Namespace GrapeCity.Win.Input

    ''' <summary>Settings of the drop-down calendar.</summary>
    Public Class DropDownCalendar
        Public Property FocusDate As DateTimeEx
        Public Property SelectedDate As DateTimeEx
        Public Property HeaderFormat As String = ""
        Public Property UseHeaderFormat As Boolean
        Public Property Size As Size = New Size(180, 160)
    End Class

    Public Class [Date]
        Inherits EditBase

        Private m_value As DateTimeEx
        Private m_format As DateFormat = New DateFormat("yyyy/MM/dd", "", "")
        Private m_displayFormat As DateFormat
        Private ReadOnly m_calendar As New DropDownCalendar()

        Public Event ValueChanged As EventHandler

        Public Sub New()
            MyBase.New()
            UpdateDropDownButton()
        End Sub

        Public Property Value As DateTimeEx
            Get
                Return m_value
            End Get
            Set(ByVal value As DateTimeEx)
                If value IsNot Nothing Then
                    If value.Value < MinDate Then value = New DateTimeEx(MinDate)
                    If value.Value > MaxDate Then value = New DateTimeEx(MaxDate)
                End If
                Dim changed As Boolean = Not Object.Equals(m_value, value)
                m_value = value
                RefreshText()
                If changed Then OnValueChanged(EventArgs.Empty)
            End Set
        End Property

        Public Property MinDate As Date = New Date(1868, 9, 8)
        Public Property MaxDate As Date = New Date(9999, 12, 31)

        Public Property Format As DateFormat
            Get
                Return m_format
            End Get
            Set(ByVal value As DateFormat)
                m_format = If(value, New DateFormat())
                RefreshText()
            End Set
        End Property

        Public Property DisplayFormat As DateFormat
            Get
                Return If(m_displayFormat, m_format)
            End Get
            Set(ByVal value As DateFormat)
                m_displayFormat = value
                RefreshText()
            End Set
        End Property

        Public ReadOnly Property DropDownCalendar As DropDownCalendar
            Get
                Return m_calendar
            End Get
        End Property

        Protected Overrides ReadOnly Property HasDropDownButton As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Overridable Sub OnValueChanged(ByVal e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        Private Function Current() As Date?
            If m_value Is Nothing Then Return Nothing
            Return m_value.Value
        End Function

        Protected Overrides Sub RefreshText()
            If IsInitializing Then Return
            SetTextInternal(If(Focused, m_format, DisplayFormat).Format(Current()))
        End Sub

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            RefreshText()
            MyBase.OnGotFocus(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            Dim d As Date?
            If m_format.TryParse(Text, d) Then
                Dim v As DateTimeEx = If(d.HasValue, New DateTimeEx(d.Value), Nothing)
                If Not Object.Equals(v, m_value) Then
                    m_value = v
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Sub OnLostFocus(ByVal e As EventArgs)
            MyBase.OnLostFocus(e)
            RefreshText()
        End Sub

        Protected Overrides Sub OnDropDownOpening()
            ' The calendar that drops down here takes only the start date from DropDownCalendar
            ' (Value, else FocusDate, else today). Size, HeaderFormat and UseHeaderFormat are
            ' stored but never applied to it. InputMan's own drop-down calendar is drawn with
            ' those settings.
            Dim cal As New MonthCalendar() With {.MaxSelectionCount = 1}
            Dim start As Date = If(Current(), If(m_calendar.FocusDate IsNot Nothing, m_calendar.FocusDate.Value, Date.Today))
            cal.SetDate(start)
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim popup As New DropDownPopup() With {.Padding = Padding.Empty, .Opener = Me}
            popup.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, ev)
                                             popup.Close()
                                             Value = New DateTimeEx(ev.Start)
                                             m_calendar.SelectedDate = Value
                                             Focus()
                                         End Sub
            popup.Show(Me, New Point(0, Height))
            cal.Focus()
        End Sub

    End Class

End Namespace
